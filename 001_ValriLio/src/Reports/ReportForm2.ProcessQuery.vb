Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm2
    Inherits Form

    Private Function ProcessQuery(filter As String) As Object
        DataHelpers.ConnectionHolder2.command = New OleDbCommand(StringTable.CachedString14978() & filter, DataHelpers.ConnectionHolder2.connectionString)
        DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
        Dim id As Integer = 0
        While DataHelpers.ConnectionHolder2.reader.Read
            Try
                Dim p1 As Integer = LoadRowValue(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString784))
                Dim p2 As Integer = LoadRowValue(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString793))
                id = DataHelpers.GetNextId(DetailWriter.connectionString, StringTable.NextIdQuery, -1)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.GetString1075 & id & StringTable.GetString1076 & p2 & StringTable.GetString1076 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString789) & StringTable.ValuesClose, True, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.GetString1084 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString723) & StringTable.GetString1085 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString751) & StringTable.GetString1094 & StringTable.SqlPart01 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString725) & StringTable.GetString1087 & p1 & StringTable.GetString1088 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.FieldName01) & StringTable.SqlPart02 & StringTable.SqlPart03 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.FieldName02) & StringTable.GetString1090 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.FieldName03) & StringTable.GetString1094 & StringTable.GetString1142 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString730) & StringTable.GetString1092 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString732) & StringTable.GetString1093 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString740) & StringTable.GetString1094 & StringTable.GetString1095 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString763) & StringTable.GetString1096 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString765) & StringTable.GetString1094 & StringTable.GetString1097 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString767) & StringTable.GetString1098 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString14979) & StringTable.GetString1099 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString775) & StringTable.GetString1100 & id, True, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.CachedString14980 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString14981) & StringTable.CachedString14982 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString14983) & StringTable.GetString1107 & id, True, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.GetString1136 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString758) & StringTable.GetString1107 & id, False, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.SqlPart04 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString755) & StringTable.GetString1107 & id, False, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.GetString1162 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1320) & StringTable.GetString1163 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1321) & StringTable.GetString1164 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.FieldName04) & StringTable.GetString1076 & StringTable.GetString1165 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1322) & StringTable.GetString1166 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1323) & StringTable.GetString1167 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1327) & StringTable.GetString1076 & StringTable.GetString1168 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1324) & StringTable.GetString1169 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString422) & StringTable.GetString1170 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1325) & StringTable.GetString1076 & StringTable.GetString1171 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1326) & StringTable.GetString1172 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1328) & StringTable.GetString1100 & id, True, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.GetString1173 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1329) & StringTable.GetString1174 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1330) & StringTable.GetString1175 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1339) & StringTable.GetString1076 & StringTable.GetString1176 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1331) & StringTable.GetString1177 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1332) & StringTable.GetString1178 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1336) & StringTable.GetString1076 & StringTable.GetString1179 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1333) & StringTable.GetString1180 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1338) & StringTable.CachedText1181 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1334) & StringTable.GetString1076 & StringTable.CachedText1182 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1335) & StringTable.GetString1076 & StringTable.CachedText1183 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1337) & StringTable.GetString1100 & id, True, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.CachedText1184 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1340) & StringTable.CachedText1185 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1341) & StringTable.CachedText1186 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1342) & StringTable.CachedText1187 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1343) & StringTable.CachedText1188 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1344) & StringTable.GetString1100 & id, True, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.CachedText1189 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1345) & StringTable.CachedText1190 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1346) & StringTable.CachedText1191 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1347) & StringTable.CachedText1192 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1348) & StringTable.CachedText1193 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1349) & StringTable.GetString1107 & id, True, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.CachedText1194 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.FieldName05) & StringTable.CachedText1195 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1319) & StringTable.GetString1100 & id, True, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.CachedText1196 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString449) & StringTable.CachedText1197 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1350) & StringTable.GetString1107 & id, True, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.CachedText1198 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString748) & StringTable.GetString1107 & id, True, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.CachedText1199 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString770) & StringTable.GetString1107 & id, False, True, StringTable.DbErrorCaption)
                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.CachedText1200 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString705) & StringTable.CachedText1202 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString708) & StringTable.GetString1107 & id, False, True, StringTable.DbErrorCaption)
                If DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString789) = BalanceTools.Choice02 Then
                    Try
                        DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.GetString1101 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1282).ToString & StringTable.GetString1103 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1306).ToString & StringTable.GetString1104 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1305).ToString & StringTable.GetString1105 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1307).ToString) & StringTable.GetString1106 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1308).ToString & StringTable.GetString1107 & id, False, True, StringTable.DbErrorCaption)
                        DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.SqlPart05 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1281).ToString) & StringTable.SqlPart06 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1283).ToString) & StringTable.SqlPart07 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1284).ToString) & StringTable.SqlPart08 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1285).ToString) & StringTable.SqlPart09 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1286).ToString) & StringTable.SqlPart10 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1287).ToString) & StringTable.SqlPart11 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1290).ToString) & StringTable.SqlPart12 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1297).ToString) & StringTable.SqlPart13 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1299).ToString) & StringTable.SqlPart14 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1300).ToString) & StringTable.SqlPart15 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1301).ToString.Trim & StringTable.CachedString14984 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1288).ToString) & StringTable.SqlPart16 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1289).ToString) & StringTable.GetString14776 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1302).ToString.Trim & StringTable.GetString14777 & Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1303).ToString) & StringTable.GetString1100 & id, False, True, StringTable.DbErrorCaption)

                        Dim myReader_aaa As OleDbDataReader
                        Dim myCommand_aaa As OleDbCommand
                        Dim myID_aaa As Integer = 0
                        myCommand_aaa = New OleDbCommand(StringTable.CachedString14985 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.RecordIdField), DataHelpers.ConnectionHolder2.connectionString)
                        myReader_aaa = myCommand_aaa.ExecuteReader()
                        myReader_aaa.Read()
                        If myReader_aaa.HasRows Then
                            Try
                                myID_aaa = DataHelpers.GetNextId(DetailWriter.connectionString, StringTable.NextDetailIdQuery, -1)
                                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.GetString14765 & myID_aaa & StringTable.GetString1076 & id & StringTable.ValuesClose, True, True, StringTable.DbErrorCaption)
                                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.SqlPart17 & myReader_aaa.Item(StringTable.GetString3815).ToString & StringTable.SqlPart18 & myReader_aaa.Item(StringTable.StringEntry11013).ToString & StringTable.SqlPart19 & p1 & StringTable.SqlPart20 & myReader_aaa.Item(StringTable.GetString14766).ToString & StringTable.SqlPart21 & Val(myReader_aaa.Item(StringTable.GetString14767).ToString) & StringTable.SqlPart22 & myReader_aaa.Item(StringTable.GetString14768).ToString & StringTable.SqlPart23 & Val(myReader_aaa.Item(StringTable.CachedString5497).ToString) & StringTable.GetString1046 & myID_aaa, False, True, StringTable.DbErrorCaption)
                                DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.GetString1108 & myReader_aaa.Item(StringTable.CachedText1306).ToString & StringTable.GetString1109 & myReader_aaa.Item(StringTable.CachedText1305).ToString & StringTable.GetString1110 & myReader_aaa.Item(StringTable.CachedText1308).ToString & StringTable.GetString1111 & myReader_aaa.Item(StringTable.CachedString725).ToString & StringTable.GetString1112 & myReader_aaa.Item(StringTable.GetString14769).ToString & StringTable.GetString1113 & myReader_aaa.Item(StringTable.GetString5768).ToString & StringTable.GetString1114 & p2 & StringTable.GetString1115 & myReader_aaa.Item(StringTable.GetString14770).ToString & StringTable.CachedText1460 & myID_aaa, False, True, StringTable.DbErrorCaption)
                                If RememberBox.Checked Then
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1260 & myReader_aaa.Item(StringTable.RecordIdField), True, True, StringTable.DbErrorCaption)
                                End If
                            Catch ex As Exception
                                DataHelpers.CloseReader(myCommand_aaa, myReader_aaa, Nothing)
                                Throw
                            End Try
                        End If
                        DataHelpers.CloseReader(myCommand_aaa, myReader_aaa, Nothing)

                        Dim items_zz As Integer = 0
                        Dim items_yy As Integer = 0
                        Dim items_zy As Integer = 0
                        Dim items_yz As Integer = 0
                        Dim items_by As Integer = 0
                        Dim items_yb As Integer = 0
                        Dim items_zb As Integer = 0
                        Dim items_bz As Integer = 0
                        Dim items_yyyy As Integer = 0
                        If DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14326) > 0 Then
                            items_zz = WriteReport(StringTable.GetString1046 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14326), id)
                        End If
                        If DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1281).ToString = StringTable.TypeCodeA Then
                            If DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14327) > 0 Then
                                items_yy = WriteReport(StringTable.GetString1046 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14327), id)
                            End If
                            If DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1291) > 0 Then
                                items_zy = LoadRowValue(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1291))
                            End If
                            If DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1292) > 0 Then
                                items_yz = LoadRowValue(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1292))
                            End If
                            If DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1293) > 0 Then
                                items_by = LoadRowValue(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1293))
                            End If
                            If DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1294) > 0 Then
                                items_yb = LoadRowValue(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1294))
                            End If
                            If DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1295) > 0 Then
                                items_zb = LoadRowValue(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1295))
                            End If
                            If DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1296) > 0 Then
                                items_bz = LoadRowValue(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1296))
                            End If
                        ElseIf DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1281).ToString = StringTable.TypeCodeB Then
                            If DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1298) > 0 Then
                                items_yyyy = LoadRowValue(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedText1298))
                            End If
                        End If
                        DataHelpers.ExecuteNonQuery(DetailWriter.connectionString, StringTable.CachedString14986 & items_yyyy & StringTable.SqlPart24 & items_zy & StringTable.SqlPart25 & items_yz & StringTable.SqlPart26 & items_by & StringTable.SqlPart27 & items_yb & StringTable.CachedString14987 & items_zb & StringTable.SqlPart28 & items_bz & StringTable.SqlPart29 & items_zz & StringTable.SqlPart30 & items_yy & StringTable.SqlPart31 & myID_aaa & StringTable.GetString1100 & id, False, True, StringTable.DbErrorCaption)
                    Catch ex As Exception
                        Throw
                    End Try
                    Call WriteAdjustment(p1, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString730))
                    Call WriteAdjustment(p2, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString730))
                Else
                    Call WriteAdjustment(p1, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString730))
                    Call WriteAdjustment(p2, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString730))
                End If
                Dim a_f As Object = Nothing
                ReDim a_f(9)
                a_f(BalanceTools.AccountColumn) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString723)
                a_f(BalanceTools.CategoryColumn) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString751)
                a_f(BalanceTools.Choice56) = IIf(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString789) = BalanceTools.Choice02, p1, p2)
                a_f(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString730)
                a_f(BalanceTools.Choice55) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString725)
                a_f(BalanceTools.Choice53) = IIf(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString789) = BalanceTools.Choice02, p2, p1)
                a_f(BalanceTools.Choice57) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString767)
                a_f(BalanceTools.Choice59) = id
                Call ExportRows(a_f, False, BalanceTools.Choice60)
                If RememberBox.Checked Then
                    If DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString789) = BalanceTools.Choice02 Then
                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString730))
                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString793), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString730))
                    Else
                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString730))
                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString793), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.reader.Item(StringTable.CachedString730))
                    End If
                    BalanceTools.WriteStatus(BalanceTools.Choice60, DataHelpers.ConnectionHolder2.reader.Item(StringTable.RecordIdField))
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14988 & DataHelpers.ConnectionHolder2.reader.Item(StringTable.RecordIdField), False, True, StringTable.DbErrorCaption)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, StringTable.DbErrorCaption)
            End Try
        End While
        DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
        Return id
    End Function

End Class
End Namespace
