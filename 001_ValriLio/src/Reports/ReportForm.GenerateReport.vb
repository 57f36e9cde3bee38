Imports App.Forms
Imports Localization

Namespace Reports
    Partial Public Class ReportForm
        Inherits Form

        Private Function GenerateReport(Optional ByVal bookType As String = "BBOOK") As Integer
            Try
                If DataHelpers.Db.Fields(StringTable.ResourceString14326()) > 0 Or DataHelpers.Db.Fields(StringTable.ResourceString14327()) > 0 Then
                    Dim refNo As Integer = 0
                    Dim amount As Double
                    Dim entryId As Integer
                    Dim secondEntryId As Integer
                    Dim primaryAccounts As String() = New String(3) {}
                    Dim secondaryAccounts As String() = New String(3) {}
                    Dim command As OleDb.OleDbCommand
                    Dim dataReader As OleDb.OleDbDataReader
                    If DataHelpers.Db.Fields(StringTable.CachedText1281()) = 2 Then
                        command = New OleDb.OleDbCommand(StringTable.CachedText1240() & DataHelpers.Db.Fields(StringTable.ResourceString14326()), DataHelpers.Db.connectionString)
                        dataReader = command.ExecuteReader()
                        Try
                        dataReader.Read()
                        If dataReader.HasRows Then
                            refNo = Val(dataReader(StringTable.ResourceString14328()))
                            BalanceTools.WriteAmountLine(dataReader(StringTable.CachedString648()), BalanceTools.Choice13, BalanceTools.Choice12, dataReader(StringTable.CachedString732()))
                            BalanceTools.WriteAmountLine(dataReader(StringTable.CachedText1241()), BalanceTools.BackupPrefix, BalanceTools.Choice12, dataReader(StringTable.CachedString732()))
                        End If
                        Finally
                        DataHelpers.CloseCommand(command, dataReader, Nothing)
                        End Try
                    ElseIf DataHelpers.Db.Fields(StringTable.CachedText1281()) = 1 Then
                        command = New OleDb.OleDbCommand(StringTable.CachedText1242() & DataHelpers.Db.Fields(StringTable.ResourceString14326()) & IIf(DataHelpers.Db.Fields(StringTable.ResourceString14327()) > 0, StringTable.CachedText1243() & DataHelpers.Db.Fields(StringTable.ResourceString14327()), StringTable.StringAt0()), DataHelpers.Db.connectionString)
                        dataReader = command.ExecuteReader()
                        Try
                        While dataReader.Read
                            If DataHelpers.Db.Fields(StringTable.ResourceString14326()) = dataReader(StringTable.ResourceString14329()) Then
                                refNo = Val(dataReader(StringTable.ResourceString14328()))
                            End If
                            BalanceTools.WriteAmountLine(dataReader(StringTable.CachedString648()), BalanceTools.Choice13, BalanceTools.Choice12, dataReader(StringTable.CachedString732()))
                            BalanceTools.WriteAmountLine(dataReader(StringTable.CachedText1241()), BalanceTools.BackupPrefix, BalanceTools.Choice12, dataReader(StringTable.CachedString732()))
                        End While
                        Finally
                        DataHelpers.CloseCommand(command, dataReader, Nothing)
                        End Try
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1244() & DataHelpers.Db.Fields(StringTable.ResourceString14326()) & IIf(DataHelpers.Db.Fields(StringTable.ResourceString14327()) > 0, StringTable.CachedText1243() & DataHelpers.Db.Fields(StringTable.ResourceString14327()), StringTable.StringAt0()), True, True, StringTable.StringAt0())
                    End If

                    BalanceTools.WriteStatus(BalanceTools.Choice62, DataHelpers.Db.Fields(StringTable.ResourceString14326()))
                    If DataHelpers.Db.Fields(StringTable.ResourceString14327()) > 0 Then
                        BalanceTools.WriteStatus(BalanceTools.Choice62, DataHelpers.Db.Fields(StringTable.ResourceString14327()))
                    End If
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1245() & DataHelpers.Db.Fields(StringTable.ResourceString14326()) & IIf(DataHelpers.Db.Fields(StringTable.ResourceString14327()) > 0, StringTable.CachedText1246() & DataHelpers.Db.Fields(StringTable.ResourceString14327()), StringTable.StringAt0()), True, True, StringTable.StringAt0())
                    amount = 0
                    entryId = 0
                    secondEntryId = 0
                    primaryAccounts = New String(3) {}
                    secondaryAccounts = New String(3) {}
                    If DataHelpers.Db.Fields(StringTable.CachedText1281()) = 2 Then
                        amount = DataHelpers.Db.Fields(StringTable.CachedText1299())
                        If DataHelpers.Db.Fields(StringTable.CachedText1298()) > 0 And amount > 0 Then
                            primaryAccounts(0) = DataHelpers.Db.Fields(StringTable.StringAt79())
                            primaryAccounts(1) = DataHelpers.Db.Fields(StringTable.StringAt80())
                            primaryAccounts(2) = DataHelpers.Db.Fields(StringTable.StringAt83())
                            primaryAccounts(3) = DataHelpers.Db.Fields(StringTable.CachedString784())
                            secondaryAccounts(0) = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt1582() & DataHelpers.Db.Fields(StringTable.CachedText1298()), True)
                            secondaryAccounts(1) = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8767() & DataHelpers.Db.Fields(StringTable.CachedText1298()), True)
                            secondaryAccounts(2) = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt7245() & DataHelpers.Db.Fields(StringTable.CachedText1298()), True)
                            secondaryAccounts(3) = DataHelpers.Db.Fields(StringTable.CachedText1298())
                            entryId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.StringAt1810(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt1811() & entryId & StringTable.StringAt194(), True, False, StringTable.StringAt7280() & entryId)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt1812() & entryId & StringTable.StringAt1813() & entryId & StringTable.StringAt1814() & DataHelpers.Db.Fields(StringTable.CachedString723()).ToString & StringTable.StringAt1815() & refNo & StringTable.StringAt1824() & DataHelpers.Db.Fields(StringTable.CachedText1298()) & StringTable.StringAt1837() & DataHelpers.Db.Fields(StringTable.CachedString784()) & StringTable.GetString1076() & StringTable.ResourceString14330() & DataHelpers.Db.Fields(StringTable.StringAt83()) & StringTable.StringAt1838() & BalanceTools.Choice40 & StringTable.GetString1092() & amount & StringTable.GetString1076() & StringTable.ResourceString14331() & DataHelpers.Db.Fields(StringTable.StringAt79()) & StringTable.StringAt1820() & DataHelpers.Db.Fields(StringTable.StringAt80()) & StringTable.GetString1094() & StringTable.ResourceString14332() & secondaryAccounts(0) & StringTable.ResourceString14333() & StringTable.GetString1097() & DataHelpers.Db.Fields(StringTable.StringAt357()).ToString & StringTable.ResourceString14334() & StringTable.GetString1100() & entryId, True, True, StringTable.StringAt0())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt1823() & DataHelpers.Db.Fields(StringTable.StringAt84()) & StringTable.GetString1100() & entryId, False, True, StringTable.StringAt0())
                            BalanceTools.WriteAmountLine(DataHelpers.Db.Fields(StringTable.CachedString784()), BalanceTools.Choice13, BalanceTools.Choice11, amount)
                            BalanceTools.WriteAmountLine(DataHelpers.Db.Fields(StringTable.CachedText1298()), BalanceTools.BackupPrefix, BalanceTools.Choice11, amount)

                            Dim record As Object = New Object(9) {}
                            record(BalanceTools.AccountColumn) = DataHelpers.Db.Fields(StringTable.CachedString723())
                            record(BalanceTools.CategoryColumn) = StringTable.StringAt0()
                            record(BalanceTools.Choice56) = DataHelpers.Db.Fields(StringTable.CachedString784())
                            record(BalanceTools.AmountColumn) = amount
                            record(BalanceTools.Choice55) = refNo
                            record(BalanceTools.Choice53) = DataHelpers.Db.Fields(StringTable.CachedText1298())
                            record(BalanceTools.Choice57) = DataHelpers.Db.Fields(StringTable.StringAt357())
                            record(BalanceTools.Choice59) = entryId
                            BalanceTools.WriteRecord(record, False, BalanceTools.Choice62)

                        End If
                    Else
                        amount = DataHelpers.Db.Fields(StringTable.CachedText1284()) + DataHelpers.Db.Fields(StringTable.CachedText1285()) + DataHelpers.Db.Fields(StringTable.CachedText1286()) + DataHelpers.Db.Fields(StringTable.CachedText1287())
                        If (DataHelpers.Db.Fields(StringTable.CachedText1291()) > 0 Or DataHelpers.Db.Fields(StringTable.CachedText1292()) > 0 Or DataHelpers.Db.Fields(StringTable.CachedText1293()) > 0 Or DataHelpers.Db.Fields(StringTable.CachedText1294()) > 0) And amount > 0 Then
                            primaryAccounts(0) = DataHelpers.Db.Fields(StringTable.StringAt79())
                            primaryAccounts(1) = DataHelpers.Db.Fields(StringTable.StringAt80())
                            primaryAccounts(2) = DataHelpers.Db.Fields(StringTable.StringAt83())
                            primaryAccounts(3) = DataHelpers.Db.Fields(StringTable.CachedString784())
                            entryId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.StringAt1810(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt1811() & entryId & StringTable.StringAt194(), True, False, StringTable.StringAt7280() & entryId)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt1812() & entryId & StringTable.StringAt1813() & entryId & StringTable.StringAt1814() & DataHelpers.Db.Fields(StringTable.CachedString723()).ToString & StringTable.StringAt1815() & refNo & StringTable.StringAt1816() & DataHelpers.Db.Fields(StringTable.CachedString784()) & StringTable.GetString1076() & StringTable.ResourceString14330() & DataHelpers.Db.Fields(StringTable.StringAt83()) & StringTable.StringAt1818() & amount & StringTable.GetString1076() & StringTable.ResourceString14331() & DataHelpers.Db.Fields(StringTable.StringAt79()) & StringTable.StringAt1820() & DataHelpers.Db.Fields(StringTable.StringAt80()) & StringTable.GetString1094() & StringTable.ResourceString14335() & StringTable.GetString1097() & DataHelpers.Db.Fields(StringTable.StringAt357()).ToString & StringTable.ResourceString14336() & StringTable.GetString1100() & entryId, True, True, StringTable.StringAt0())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt1823() & DataHelpers.Db.Fields(StringTable.StringAt84()) & StringTable.GetString1100() & entryId, False, True, StringTable.StringAt0())
                            WriteLogRecord(primaryAccounts, DataHelpers.Db.Fields(StringTable.CachedText1291()), DataHelpers.Db.Fields(StringTable.CachedText1284()), entryId, BalanceTools.BackupPrefix, refNo)
                            WriteLogRecord(primaryAccounts, DataHelpers.Db.Fields(StringTable.CachedText1292()), DataHelpers.Db.Fields(StringTable.CachedText1285()), entryId, BalanceTools.BackupPrefix, refNo)
                            WriteLogRecord(primaryAccounts, DataHelpers.Db.Fields(StringTable.CachedText1293()), DataHelpers.Db.Fields(StringTable.CachedText1286()), entryId, BalanceTools.BackupPrefix, refNo)
                            WriteLogRecord(primaryAccounts, DataHelpers.Db.Fields(StringTable.CachedText1294()), DataHelpers.Db.Fields(StringTable.CachedText1287()), entryId, BalanceTools.BackupPrefix, refNo)
                        End If
                        amount = DataHelpers.Db.Fields(StringTable.CachedText1288()) + DataHelpers.Db.Fields(StringTable.CachedText1289())
                        If (DataHelpers.Db.Fields(StringTable.CachedText1295()) > 0 Or DataHelpers.Db.Fields(StringTable.CachedText1296()) > 0) And amount > 0 Then
                            secondaryAccounts(0) = DataHelpers.Db.Fields(StringTable.StringAt79())
                            secondaryAccounts(1) = DataHelpers.Db.Fields(StringTable.StringAt80())
                            secondaryAccounts(2) = DataHelpers.Db.Fields(StringTable.StringAt83())
                            secondaryAccounts(3) = DataHelpers.Db.Fields(StringTable.CachedString784())
                            secondEntryId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.StringAt1810(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt1811() & secondEntryId & StringTable.StringAt194(), True, False, StringTable.StringAt7280() & secondEntryId)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt1812() & secondEntryId & StringTable.StringAt1813() & secondEntryId & StringTable.StringAt1814() & DataHelpers.Db.Fields(StringTable.CachedString723()).ToString & StringTable.StringAt1815() & refNo & StringTable.StringAt1824() & DataHelpers.Db.Fields(StringTable.CachedString784()) & StringTable.ResourceString14337() & StringTable.ResourceString14338() & DataHelpers.Db.Fields(StringTable.StringAt83()) & StringTable.GetString1092() & amount & StringTable.GetString1076() & StringTable.ResourceString14339() & StringTable.ResourceString14332() & DataHelpers.Db.Fields(StringTable.StringAt79()) & StringTable.StringAt1827() & DataHelpers.Db.Fields(StringTable.StringAt80()) & StringTable.GetString1094() & StringTable.GetString1097() & DataHelpers.Db.Fields(StringTable.StringAt357()).ToString & StringTable.ResourceString14340() & StringTable.GetString1100() & secondEntryId, True, True, StringTable.StringAt0())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt1823() & DataHelpers.Db.Fields(StringTable.StringAt84()) & StringTable.GetString1100() & secondEntryId, False, True, StringTable.StringAt0())
                            WriteLogRecord(secondaryAccounts, DataHelpers.Db.Fields(StringTable.CachedText1295()), DataHelpers.Db.Fields(StringTable.CachedText1288()), secondEntryId, BalanceTools.Choice13, refNo)
                            WriteLogRecord(secondaryAccounts, DataHelpers.Db.Fields(StringTable.CachedText1296()), DataHelpers.Db.Fields(StringTable.CachedText1289()), secondEntryId, BalanceTools.Choice13, refNo)
                        End If
                    End If
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & bookType & StringTable.ResourceString14341() & entryId & StringTable.StringAt1862() & secondEntryId & StringTable.GetString1046() & DataHelpers.Db.Fields(StringTable.StringAt84()), True, True, StringTable.StringAt0())
                End If
            Catch ex As Exception
            End Try
            Return Nothing
        End Function
    End Class
End Namespace
