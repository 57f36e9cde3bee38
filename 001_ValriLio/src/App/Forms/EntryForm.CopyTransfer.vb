Imports App.Forms2.FileHelper.FileSystem
Imports System.Data.OleDb
Imports System.Math
Imports Localization

Namespace App.Forms
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Private Function CopyRecord(accountId As Integer, ByRef connection As OleDbConnection) As Integer
        Dim result As Integer
        result = accountId
        Try
            Dim command As New OleDbCommand(StringTable.SelectRecordSql & accountId, DataHelpers.DataConnection.connectionString)
            Dim reader As OleDbDataReader = command.ExecuteReader
            reader.Read()
            If reader.HasRows Then
                Try
                    Dim firstNumber As Integer = reader(StringTable.LazyString2225)
                    Dim secondNumber As Integer = reader(StringTable.LazyString2226)
                    If DataHelpers.ExecuteScalar(connection, StringTable.StringAt25162 & result, True) = 0 Then DataHelpers.ExecuteNonQuery(connection, StringTable.CachedString14966 & result & StringTable.GetString1076 & reader(StringTable.ParentColumn) & StringTable.GetString1160 & reader(StringTable.NameColumn).ToString.Replace("'", "''") & StringTable.LazyString2228 & reader(StringTable.LazyString2224).ToString.Replace("'", "''") & StringTable.GetString1129, False, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(connection, StringTable.CachedString28045 & reader(StringTable.NameColumn).ToString.Trim.Replace("'", "''") & StringTable.CachedString28046 & reader(StringTable.LazyString2224).ToString.Trim.Replace("'", "''") & StringTable.StringEntry10759 & reader(StringTable.LazyString2227).ToString & StringTable.StringEntry10760 & reader(StringTable.LazyString2229).ToString & StringTable.StringEntry10761 & firstNumber & StringTable.StringEntry10762 & secondNumber & StringTable.GetString1046 & result, True, True, StringTable.EmptyText)
                Catch
                    MsgBox(Err.Description)
                End Try
            End If

            DataHelpers.CloseResources(command, reader, Nothing)
        Catch
        End Try
        Return result
    End Function

    Private Sub TransferButtonClick(sender As Object, e As EventArgs)
        Try
            If Not IsNothing(GetEntryGrid().CurrentRow) Then
                If FileExists(DataHelpers.PreviousBasePath & StringTable.GetString1043 & DataHelpers.RunCounter + 1 & StringTable.GetString1020) Then
                    If MsgBox(StringTable.CachedString28047, vbYesNo) = vbYes Then
                        Dim detailId As Integer
                        Dim rowValues As Object = Nothing
                        DataHelpers.Db.command = New OleDbCommand(StringTable.CachedText1240 & GetEntryGrid().CurrentRow.Cells(GetTextColumn12().Name).Value, DataHelpers.Db.connectionString)
                        DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                        Try
                        DataHelpers.Db.reader.Read()
                        If DataHelpers.Db.reader.HasRows Then
                            Dim targetConnection As OleDbConnection = New OleDbConnection(StringTable.LazyString1955 & DataHelpers.PreviousBasePath & StringTable.GetString1043 & DataHelpers.RunCounter + 1 & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.ConnectionSuffix)
                            targetConnection.Open()
                            Try
                            Dim periodText As String = DataHelpers.RunCounter + 2 & StringTable.ResourceString14359
                            Dim nextNumber As Integer = Val(DataHelpers.ExecuteScalar(targetConnection, StringTable.MaxNumberSql, True)) + 1
                            Dim firstAccountId As Integer = CopyRecord(DataHelpers.Db.reader(StringTable.CachedString648), targetConnection)
                            Dim firstText1 As String = DataHelpers.Db.reader(StringTable.CachedString14993).ToString
                            Dim firstText2 As String = DataHelpers.Db.reader(StringTable.CachedString14994).ToString
                            Dim firstValue As Integer = DataHelpers.Db.reader(StringTable.GetString13484)
                            Dim secondAccountId As Integer = CopyRecord(DataHelpers.Db.reader(StringTable.CachedText1241), targetConnection)
                            Dim secondText1 As String = DataHelpers.Db.reader(StringTable.StringAt6439).ToString
                            Dim secondText2 As String = DataHelpers.Db.reader(StringTable.CachedString14995).ToString
                            Dim secondValue As Integer = DataHelpers.Db.reader(StringTable.CachedString14992)
                            Dim mode As Integer = Val(DataHelpers.Db.reader(StringTable.CachedString14998).ToString)
                            Me.CurrentRecordId = DataHelpers.GetNewId(targetConnection, StringTable.NextIdSql, -1)
                            DataHelpers.ExecuteNonQuery(targetConnection, StringTable.InsertHeaderSql & CurrentRecordId & StringTable.CloseValuesSql, True, True, StringTable.EmptyText)
                            DataHelpers.ExecuteNonQuery(targetConnection, StringTable.UpdateHeaderSql & CurrentRecordId & StringTable.SqlPart1 & CurrentRecordId & StringTable.SqlPart2 & periodText & StringTable.SqlPart3 & nextNumber & StringTable.SqlPart4 & secondAccountId & StringTable.SqlPart5 & firstAccountId & StringTable.SqlPart6 & firstValue & StringTable.SqlPart7 & secondValue & StringTable.GetString1092 & Math.Round(DataHelpers.Db.reader(StringTable.CachedString732)) & StringTable.GetString1076 & StringTable.ResourceString14331 & firstText1.Replace("'", "''") & StringTable.SqlPart8 & firstText2.Replace("'", "''") & StringTable.GetString1094 & StringTable.ResourceString14332 & secondText1.Replace("'", "''") & StringTable.SqlPart9 & secondText2.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString1097 & DataHelpers.Db.reader(StringTable.CachedString767).ToString & StringTable.GetString1059 & StringTable.GetString1100 & Me.CurrentRecordId, True, True, StringTable.EmptyText)
                            DataHelpers.ExecuteNonQuery(targetConnection, StringTable.CachedString14996 & Val(DataHelpers.Db.reader(StringTable.ResourceString14240).ToString) & StringTable.CachedString14997 & mode & StringTable.GetString1100 & Me.CurrentRecordId, True, True, StringTable.EmptyText)
                            If DataHelpers.Db.reader(StringTable.ResourceString14240).ToString = 1 Then
                                Dim entryFirstAccount As Integer = 0
                                Dim entryFirstValue As Integer = 0
                                Dim entryFirstText1 As String = StringTable.EmptyText
                                Dim entryFirstText2 As String = StringTable.EmptyText
                                Dim entrySecondAccount As Integer = 0
                                Dim entrySecondValue As Integer = 0
                                Dim entrySecondText1 As String = StringTable.EmptyText
                                Dim entrySecondText2 As String = StringTable.EmptyText
                                Dim detailCommand As New OleDbCommand(StringTable.ResourceString14241 & DataHelpers.Db.reader(StringTable.GroupColumn) & StringTable.CachedText1495, DataHelpers.Db.connectionString)
                                Dim detailReader As OleDbDataReader = detailCommand.ExecuteReader
                                Try
                                Do While detailReader.Read()
                                    detailId = DataHelpers.GetNewId(targetConnection, StringTable.LookupString23433, -1)
                                    DataHelpers.ExecuteNonQuery(targetConnection, StringTable.InsertDetailSql & detailId & StringTable.GetString1076 & CurrentRecordId & StringTable.CloseValuesSql, True, True, StringTable.EmptyText)
                                    If mode = BalanceTools.Choice13 Then
                                        entryFirstText1 = firstText1
                                        entryFirstText2 = firstText2
                                        entryFirstValue = firstValue
                                        entryFirstAccount = firstAccountId
                                        entrySecondText1 = detailReader(StringTable.StringAt6439).ToString
                                        entrySecondText2 = detailReader(StringTable.CachedString14995).ToString
                                        entrySecondValue = detailReader(StringTable.CachedString14992)
                                        entrySecondAccount = CopyRecord(detailReader(StringTable.CachedText1241), targetConnection)
                                    Else
                                        entryFirstText1 = detailReader(StringTable.CachedString14993).ToString
                                        entryFirstText2 = detailReader(StringTable.CachedString14994).ToString
                                        entryFirstValue = detailReader(StringTable.GetString13484)
                                        entryFirstAccount = CopyRecord(detailReader(StringTable.CachedString648), targetConnection)
                                        entrySecondText1 = secondText1
                                        entrySecondText2 = secondText2
                                        entrySecondValue = secondValue
                                        entrySecondAccount = secondAccountId
                                    End If
                                    DataHelpers.ExecuteNonQuery(targetConnection, StringTable.LookupString23435 & detailId & StringTable.SqlPart1 & detailId & StringTable.SqlPart2 & periodText & StringTable.SqlPart3 & nextNumber & StringTable.SqlPart4 & entrySecondAccount & StringTable.SqlPart5 & entryFirstAccount & StringTable.SqlPart6 & entryFirstValue & StringTable.SqlPart7 & entrySecondValue & StringTable.GetString1092 & detailReader(StringTable.CachedString732) & StringTable.GetString1076 & StringTable.ResourceString14331 & entryFirstText1.Replace("'", "''") & StringTable.SqlPart8 & entryFirstText2.Replace("'", "''") & StringTable.GetString1094 & StringTable.ResourceString14332 & entrySecondText1.Replace("'", "''") & StringTable.SqlPart9 & entrySecondText2.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString1097 & detailReader(StringTable.CachedString767).ToString & StringTable.GetString1059 & StringTable.GetString1100 & detailId, True, True, StringTable.EmptyText)
                                    ReDim rowValues(9)
                                    rowValues(BalanceTools.AccountColumn) = periodText
                                    rowValues(BalanceTools.CategoryColumn) = periodText
                                    rowValues(BalanceTools.Choice56) = entryFirstAccount
                                    rowValues(BalanceTools.AmountColumn) = detailReader(StringTable.AmountField)
                                    rowValues(BalanceTools.Choice55) = nextNumber
                                    rowValues(BalanceTools.Choice53) = entrySecondAccount
                                    rowValues(BalanceTools.Choice57) = detailReader(StringTable.NoteField)
                                    rowValues(BalanceTools.Choice59) = Me.CurrentRecordId
                                    SaveRecordRow(rowValues, False, BalanceTools.Choice62, targetConnection)
                                    InsertAmountRecord(entryFirstAccount, BalanceTools.Choice13, BalanceTools.Choice11, detailReader(StringTable.AmountField), targetConnection)
                                    InsertAmountRecord(entrySecondAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, detailReader(StringTable.AmountField), targetConnection)
                                Loop
                                Finally
                                DataHelpers.CloseResources(detailCommand, detailReader, Nothing)
                                End Try
                            Else
                                InsertAmountRecord(firstAccountId, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732), targetConnection)
                                InsertAmountRecord(secondAccountId, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732), targetConnection)
                                ReDim rowValues(9)
                                rowValues(BalanceTools.AccountColumn) = periodText
                                rowValues(BalanceTools.CategoryColumn) = StringTable.EmptyText
                                rowValues(BalanceTools.Choice56) = firstAccountId
                                rowValues(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.CachedString732)
                                rowValues(BalanceTools.Choice55) = nextNumber
                                rowValues(BalanceTools.Choice53) = secondAccountId
                                rowValues(BalanceTools.Choice57) = DataHelpers.Db.reader(StringTable.CachedString767)
                                rowValues(BalanceTools.Choice59) = Me.CurrentRecordId
                                SaveRecordRow(rowValues, False, BalanceTools.Choice62, targetConnection)
                            End If

                            Finally
                            targetConnection.Close()
                            End Try
                        End If

                        Finally
                        DataHelpers.CloseResources(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                        End Try
                        MsgBox(StringTable.CachedString28048, MsgBoxStyle.Information)
                    End If
                Else
                    MsgBox(StringTable.CachedString28049, MsgBoxStyle.Information)
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

End Class
End Namespace
