Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form

    Private Function WriteReport(filter As String, Optional statusValue As Integer = 0) As Integer
        Try
            Dim detailId, firstId, secondId, recordId As Integer
            Dim DBCommando As OleDbCommand = New OleDbCommand(StringTable.CachedString14989 + filter, DataHelpers.Db.connectionString)
            Dim DBReadero As OleDbDataReader = DBCommando.ExecuteReader
            Try
            While DBReadero.Read = True
                firstId = LoadRowValue(DBReadero(StringTable.CachedString648))
                secondId = LoadRowValue(DBReadero(StringTable.CachedText1241))
                recordId = DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.NextRecordIdQuery, -1)
                DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.InsertRecordSql & recordId & StringTable.StatementEnd, True, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.UpdateRecordSql & DBReadero(StringTable.CachedString791) & StringTable.SqlPart1 & DBReadero(StringTable.CachedString14990) & StringTable.GetString1094 & StringTable.GetString8770 & DBReadero(StringTable.CachedString723).ToString & StringTable.GetString1094 & StringTable.CachedString14991 & DBReadero(StringTable.ResourceString14328).ToString & StringTable.SqlPart2 & secondId & StringTable.SqlPart3 & firstId & StringTable.GetString1076 & StringTable.ResourceString14330 & DBReadero(StringTable.GetString13484) & StringTable.SqlPart4 & DBReadero(StringTable.CachedString14992) & StringTable.GetString1092 & Math.Abs(DBReadero(StringTable.CachedString732)) & StringTable.GetString1076 & StringTable.ResourceString14331 & DBReadero(StringTable.CachedString14993).ToString & StringTable.SqlPart5 & DBReadero(StringTable.CachedString14994).ToString & StringTable.GetString1094 & StringTable.ResourceString14332 & DBReadero(StringTable.StringAt6439).ToString & StringTable.SqlPart6 & DBReadero(StringTable.CachedString14995).ToString & StringTable.GetString1094 & StringTable.GetString1097 & DBReadero(StringTable.CachedString767).ToString & StringTable.GetString1059 & StringTable.GetString1100 & recordId, True, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14996 & Val(DBReadero(StringTable.ResourceString14240).ToString) & StringTable.CachedString14997 & Val(DBReadero(StringTable.CachedString14998).ToString) & StringTable.GetString1100 & recordId, True, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.UpdateStatusSql & statusValue & StringTable.GetString1100 & recordId, False, True, StringTable.DefaultText)
                Dim li = Nothing
                If DBReadero(StringTable.ResourceString14240) = 1 Then
                    Dim DBCommandof = New OleDbCommand(StringTable.CachedText1242 & DBReadero(StringTable.IdColumn), DataHelpers.Db.connectionString)
                    Dim DBReaderof = DBCommandof.ExecuteReader
                    Try
                    While DBReaderof.Read = True
                        firstId = LoadRowValue(DBReaderof(StringTable.CachedString648))
                        secondId = LoadRowValue(DBReaderof(StringTable.CachedText1241))
                        detailId = DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.NextDetailIdQuery, -1)
                        DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14999 & detailId & StringTable.GetString1076 & recordId & StringTable.StatementEnd, True, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.UpdateDetailSql & DBReaderof(StringTable.CachedString791) & StringTable.SqlPart1 & DBReaderof(StringTable.CachedString14990) & StringTable.GetString1094 & StringTable.GetString8770 & DBReaderof(StringTable.CachedString723).ToString & StringTable.GetString1094 & StringTable.CachedString14991 & DBReaderof(StringTable.ResourceString14328).ToString & StringTable.SqlPart2 & secondId & StringTable.SqlPart3 & firstId & StringTable.GetString1076 & StringTable.ResourceString14330 & DBReaderof(StringTable.GetString13484) & StringTable.SqlPart4 & DBReaderof(StringTable.CachedString14992) & StringTable.GetString1092 & Math.Abs(DBReaderof(StringTable.CachedString732)) & StringTable.GetString1076 & StringTable.ResourceString14331 & DBReaderof(StringTable.CachedString14993).ToString & StringTable.SqlPart5 & DBReaderof(StringTable.CachedString14994).ToString & StringTable.GetString1094 & StringTable.ResourceString14332 & DBReaderof(StringTable.StringAt6439).ToString & StringTable.SqlPart6 & DBReaderof(StringTable.CachedString14995).ToString & StringTable.GetString1094 & StringTable.GetString1097 & DBReaderof(StringTable.CachedString767).ToString & StringTable.GetString1059 & StringTable.GetString1100 & detailId, True, True, StringTable.DefaultText)
                        WriteAdjustment(firstId, BalanceTools.Choice13, BalanceTools.Choice11, DBReaderof(StringTable.CachedString732))
                        WriteAdjustment(secondId, BalanceTools.BackupPrefix, BalanceTools.Choice11, DBReaderof(StringTable.CachedString732))
                        li = New Object(9) {}
                        li(BalanceTools.AccountColumn) = DBReaderof(StringTable.CachedString723)
                        li(BalanceTools.CategoryColumn) = StringTable.DefaultText
                        li(BalanceTools.Choice56) = firstId
                        li(BalanceTools.AmountColumn) = DBReaderof(StringTable.CachedString732)
                        li(BalanceTools.Choice55) = DBReaderof(StringTable.ResourceString14328).ToString
                        li(BalanceTools.Choice53) = secondId
                        li(BalanceTools.Choice57) = DBReaderof(StringTable.CachedString767)
                        li(BalanceTools.Choice59) = detailId
                        ExportRows(li, False, BalanceTools.Choice62)
                        If RememberBox.Checked = True Then                                                        'データベース更新
                            BalanceTools.WriteAmountLine(DBReaderof(StringTable.CachedString648), BalanceTools.Choice13, BalanceTools.Choice12, DBReaderof(StringTable.CachedString732))
                            BalanceTools.WriteAmountLine(DBReaderof(StringTable.CachedText1241), BalanceTools.BackupPrefix, BalanceTools.Choice12, DBReaderof(StringTable.CachedString732))
                            BalanceTools.WriteStatus(BalanceTools.Choice62, DBReaderof(StringTable.IdColumn))
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString15000 & DBReaderof(StringTable.IdColumn), False, True, StringTable.DefaultText)
                        End If
                    End While
                    Finally
                    DataHelpers.ExecuteNonQuery(DBCommandof, DBReaderof, Nothing)
                    End Try
                Else
                    WriteAdjustment(firstId, BalanceTools.Choice13, BalanceTools.Choice11, DBReadero(StringTable.CachedString732))
                    WriteAdjustment(secondId, BalanceTools.BackupPrefix, BalanceTools.Choice11, DBReadero(StringTable.CachedString732))
                    li = New Object(9) {}
                    li(BalanceTools.AccountColumn) = DBReadero(StringTable.CachedString723)
                    li(BalanceTools.CategoryColumn) = StringTable.DefaultText
                    li(BalanceTools.Choice56) = firstId
                    li(BalanceTools.AmountColumn) = DBReadero(StringTable.CachedString732)
                    li(BalanceTools.Choice55) = DBReadero(StringTable.ResourceString14328).ToString
                    li(BalanceTools.Choice53) = secondId
                    li(BalanceTools.Choice57) = DBReadero(StringTable.CachedString767)
                    li(BalanceTools.Choice59) = recordId
                    ExportRows(li, False, BalanceTools.Choice62)
                End If
                If RememberBox.Checked = True Then                                                        'データベース更新
                    BalanceTools.WriteAmountLine(DBReadero(StringTable.CachedString648), BalanceTools.Choice13, BalanceTools.Choice12, DBReadero(StringTable.CachedString732))
                    BalanceTools.WriteAmountLine(DBReadero(StringTable.CachedText1241), BalanceTools.BackupPrefix, BalanceTools.Choice12, DBReadero(StringTable.CachedString732))
                    BalanceTools.WriteStatus(BalanceTools.Choice62, DBReadero(StringTable.IdColumn))
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString15001 & DBReadero(StringTable.IdColumn), False, True, StringTable.DefaultText)
                End If
            End While
            Finally
            DataHelpers.ExecuteNonQuery(DBCommando, DBReadero, Nothing)
            End Try
            Return recordId
        Catch
            MsgBox(StringTable.CachedString15002 & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Function

End Class
End Namespace
