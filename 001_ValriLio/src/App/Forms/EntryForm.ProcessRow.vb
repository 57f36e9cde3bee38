Imports Localization

Namespace App.Forms
Partial Public Class EntryForm
    Inherits Form
    Private Sub ProcessSelectedRow(sender As Object, e As EventArgs)
        Try
            If IsNothing(EntryGrid.CurrentRow) = False Then
                If My.Computer.FileSystem.FileExists(DataHelpers.PreviousBasePath & StringTable.GetString1043 & DataHelpers.currentPeriod + 1 & StringTable.GetString1020) = True Then
                    If MsgBox(StringTable.CachedString28050, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim nextYearConnection As OleDb.OleDbConnection, newPeriodText As String, detailId, nextNumber As Integer
                        Dim accountId As Integer, firstText As String, secondText As String, kindValue As Integer, counterAccountId As Integer
                        Dim thirdText As String, fourthText As String, typeValue As Integer, direction As Integer
                        Dim detailCommand As System.Data.OleDb.OleDbCommand
                        Dim detailReader As System.Data.OleDb.OleDbDataReader, noConnection As OleDb.OleDbConnection
                        Dim rowValues As Object
                        rowValues = Nothing
                        DataHelpers.Db.command = New OleDb.OleDbCommand(StringTable.CachedText1240 & EntryGrid.CurrentRow.Cells(TextColumn12.Name).Value, DataHelpers.Db.connectionString)
                        DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                        Try
                        DataHelpers.Db.reader.Read()
                        If DataHelpers.Db.reader.HasRows Then
                            nextYearConnection = New OleDb.OleDbConnection(StringTable.LazyString1955 & DataHelpers.PreviousBasePath & StringTable.GetString1043 & DataHelpers.currentPeriod + 1 & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.ConnectionSuffix)
                            nextYearConnection.Open()
                            Try
                            newPeriodText = DataHelpers.currentPeriod + 2 & StringTable.ResourceString14359
                            nextNumber = Val(DataHelpers.GetScalar(nextYearConnection, StringTable.NumberQuery, True)) + 1
                            accountId = Me.CopyRecord(DataHelpers.Db.reader(StringTable.CachedString648), nextYearConnection)
                            firstText = DataHelpers.Db.reader(StringTable.CachedString14993).ToString
                            secondText = DataHelpers.Db.reader(StringTable.CachedString14994).ToString
                            kindValue = DataHelpers.Db.reader(StringTable.GetString13484)
                            counterAccountId = Me.CopyRecord(DataHelpers.Db.reader(StringTable.CachedText1241), nextYearConnection)
                            thirdText = DataHelpers.Db.reader(StringTable.StringAt6439).ToString
                            fourthText = DataHelpers.Db.reader(StringTable.CachedString14995).ToString
                            typeValue = DataHelpers.Db.reader(StringTable.CachedString14992)
                            direction = IIf(Val(DataHelpers.Db.reader(StringTable.CachedString14998).ToString) = 1, 0, 1)
                            CurrentRecordId = DataHelpers.GetNextId(nextYearConnection, StringTable.RecordIdQuery, -1)
                            DataHelpers.ExecuteNonQuery(nextYearConnection, StringTable.InsertRecordText & CurrentRecordId & StringTable.CloseText, True, True, StringTable.EmptyText)
                            DataHelpers.ExecuteNonQuery(nextYearConnection, StringTable.UpdateRecordText & CurrentRecordId & StringTable.SqlPart1 & CurrentRecordId & StringTable.SqlPart2 & newPeriodText & StringTable.SqlPart3 & nextNumber & StringTable.SqlPart4 & accountId & StringTable.SqlPart5 & counterAccountId & StringTable.SqlPart6 & typeValue & StringTable.SqlPart7 & kindValue & StringTable.GetString1092 &
                              Math.Round(DataHelpers.Db.reader(StringTable.CachedString732)) & StringTable.GetString1076 & StringTable.ResourceString14331 & thirdText.Replace("'", "''") & StringTable.SqlPart8 & fourthText.Replace("'", "''") & StringTable.GetString1094 & StringTable.ResourceString14332 & firstText.Replace("'", "''") & StringTable.SqlPart9 & secondText.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString1097 & DataHelpers.Db.reader(StringTable.CachedString767).ToString & StringTable.GetString1059 & StringTable.GetString1100 & CurrentRecordId, True, True, StringTable.EmptyText)
                            DataHelpers.ExecuteNonQuery(nextYearConnection, StringTable.CachedString14996 & Val(DataHelpers.Db.reader(StringTable.ResourceString14240).ToString) & StringTable.CachedString14997 & direction & StringTable.GetString1100 & CurrentRecordId, True, True, StringTable.EmptyText)
                            If DataHelpers.Db.reader(StringTable.ResourceString14240).ToString = 1 Then
                                Dim rowCounterAccount As Integer, rowType As Integer, rowThirdText As String, rowFourthText As String, rowAccount As Integer, rowKind As Integer
                                Dim rowFirstText As String, rowSecondText As String
                                rowCounterAccount = Nothing
                                rowType = Nothing
                                rowThirdText = StringTable.EmptyText
                                rowFourthText = StringTable.EmptyText
                                rowAccount = Nothing
                                rowKind = Nothing
                                rowFirstText = StringTable.EmptyText
                                rowSecondText = StringTable.EmptyText
                                detailCommand = New System.Data.OleDb.OleDbCommand(StringTable.ResourceString14241 & DataHelpers.Db.reader(StringTable.KeyField) & StringTable.CachedText1495, DataHelpers.Db.connectionString)
                                detailReader = detailCommand.ExecuteReader()
                                Try
                                Do While (detailReader.Read())
                                    detailId = DataHelpers.GetNextId(nextYearConnection, StringTable.LookupString23433, -1)
                                    DataHelpers.ExecuteNonQuery(nextYearConnection, StringTable.InsertDetailText & detailId & StringTable.GetString1076 & CurrentRecordId & StringTable.CloseText, True, True, StringTable.EmptyText)
                                    If direction = BalanceTools.Choice13 Then
                                        rowThirdText = thirdText
                                        rowFourthText = fourthText
                                        rowType = typeValue
                                        rowCounterAccount = counterAccountId
                                        rowFirstText = detailReader(StringTable.CachedString14993).ToString
                                        rowSecondText = detailReader(StringTable.CachedString14994).ToString
                                        rowKind = detailReader(StringTable.GetString13484)
                                        rowAccount = Me.CopyRecord(detailReader(StringTable.CachedString648), nextYearConnection)
                                    Else
                                        rowThirdText = detailReader(StringTable.StringAt6439).ToString
                                        rowFourthText = detailReader(StringTable.CachedString14995).ToString
                                        rowType = detailReader(StringTable.CachedString14992)
                                        rowCounterAccount = Me.CopyRecord(detailReader(StringTable.CachedText1241), nextYearConnection)
                                        rowFirstText = firstText
                                        rowSecondText = secondText
                                        rowKind = kindValue
                                        rowAccount = accountId
                                    End If
                                    DataHelpers.ExecuteNonQuery(nextYearConnection, StringTable.LookupString23435 & detailId & StringTable.SqlPart1 & detailId & StringTable.SqlPart2 & newPeriodText & StringTable.SqlPart3 & nextNumber & StringTable.SqlPart4 & rowAccount & StringTable.SqlPart5 & rowCounterAccount & StringTable.SqlPart6 & rowType & StringTable.SqlPart7 & rowKind & StringTable.GetString1092 &
                                       detailReader(StringTable.CachedString732) & StringTable.GetString1076 & StringTable.ResourceString14331 & rowThirdText.Replace("'", "''") & StringTable.SqlPart8 & rowFourthText.Replace("'", "''") & StringTable.GetString1094 & StringTable.ResourceString14332 & rowFirstText.Replace("'", "''") & StringTable.SqlPart9 & rowSecondText.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString1097 & detailReader(StringTable.CachedString767).ToString & StringTable.GetString1059 & StringTable.GetString1100 & detailId, True, True, StringTable.EmptyText)

                                    rowValues = New Object(9) {}
                                    rowValues(BalanceTools.AccountColumn) = newPeriodText
                                    rowValues(BalanceTools.CategoryColumn) = newPeriodText
                                    rowValues(BalanceTools.Choice56) = rowCounterAccount
                                    rowValues(BalanceTools.AmountColumn) = detailReader(StringTable.AmountField)
                                    rowValues(BalanceTools.Choice55) = nextNumber
                                    rowValues(BalanceTools.Choice53) = rowAccount
                                    rowValues(BalanceTools.Choice57) = detailReader(StringTable.DateField)
                                    rowValues(BalanceTools.Choice59) = CurrentRecordId
                                    Me.SaveRecordRow(rowValues, False, BalanceTools.Choice62, nextYearConnection)
                                    Me.InsertAmountRecord(rowCounterAccount, BalanceTools.Choice13, BalanceTools.Choice11, detailReader(StringTable.AmountField), nextYearConnection)
                                    Me.InsertAmountRecord(rowAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, detailReader(StringTable.AmountField), nextYearConnection)
                                Loop
                                Finally
                                noConnection = Nothing
                                DataHelpers.CloseAll(detailCommand, detailReader, noConnection)
                                End Try
                            Else
                                Me.InsertAmountRecord(counterAccountId, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732), nextYearConnection)
                                Me.InsertAmountRecord(accountId, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732), nextYearConnection)

                                rowValues = New Object(9) {}
                                rowValues(BalanceTools.AccountColumn) = newPeriodText
                                rowValues(BalanceTools.CategoryColumn) = StringTable.EmptyText
                                rowValues(BalanceTools.Choice56) = counterAccountId
                                rowValues(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.CachedString732)
                                rowValues(BalanceTools.Choice55) = nextNumber
                                rowValues(BalanceTools.Choice53) = accountId
                                rowValues(BalanceTools.Choice57) = DataHelpers.Db.reader(StringTable.CachedString767)
                                rowValues(BalanceTools.Choice59) = CurrentRecordId
                                Me.SaveRecordRow(rowValues, False, BalanceTools.Choice62, nextYearConnection)
                            End If

                            Finally
                            nextYearConnection.Close()
                            End Try
                        End If
                        Finally
                        noConnection = Nothing
                        DataHelpers.CloseAll(DataHelpers.Db.command, DataHelpers.Db.reader, noConnection)
                        End Try
                        MsgBox(StringTable.CachedString28051, MsgBoxStyle.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub
    Private Sub SaveVisibility(sender As Object, e As EventArgs)
        DataHelpers.FilterPanelVisible = FilterPanel.Visible
    End Sub
End Class
End Namespace
