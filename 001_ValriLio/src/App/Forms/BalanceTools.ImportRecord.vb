Imports System.Data.OleDb
Imports Localization.StringTable

Namespace App.Forms
Partial Module BalanceTools

    Public Function ImportRecord(ByRef sourceConn As OleDbConnection, ByRef targetConn As OleDbConnection, Optional importAll As Boolean = False) As Integer
        Dim newId As Integer = 0
        Dim cmd As OleDbCommand = Nothing
        Dim reader As OleDbDataReader = Nothing
        Try
            Dim writeHeader As Boolean = True

            Dim sql As String = ""


            cmd = New OleDbCommand(ImportSourceQuery() & IIf(importAll, CommonText(), GetString1046() + CStr(DataHelpers.CurrentRecordId)), sourceConn)
            reader = cmd.ExecuteReader()
            reader.Read()

            If reader.HasRows Then
                newId = CInt(reader(IdColumnName()))

                If importAll Then
                    ' Check If Existed
                    If DataHelpers.GetScalar(targetConn, ExistingIdQuery() + reader(CodeColumnName()).ToString().Replace("'", "''") + GetString1059(), True) > 0 Then
                        If MsgBox(GetString1059() + reader(CodeColumnName()).ToString() + OverwritePrompt(), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            writeHeader = False
                            newId = CInt(DataHelpers.GetScalar(targetConn, ExistingIdQuery() + reader(CodeColumnName()).ToString().Replace("'", "''") + GetString1059(), True))

                        Else
                            newId = DataHelpers.InsertRecord(targetConn, LazyString2106(), -1)

                        End If
                    Else
                        newId = DataHelpers.InsertRecord(targetConn, LazyString2106(), -1)
                    End If
                Else
                    If DataHelpers.GetScalar(targetConn, ExistingRowQuery(), True) > 0 Then
                        writeHeader = False
                        Try
                            DataHelpers.RunCommand(targetConn, DeleteRowQuery() + CStr(newId), False, True, CommonText())

                        Catch
                        End Try
                    End If
                End If

                If writeHeader Then
                    DataHelpers.RunCommand(targetConn, StringAt24204() + CStr(newId) + GetString1160() + reader(CodeColumnName()).ToString().Replace("'", "''") + GetString1129(), True, True, CommonText())
                End If
                sql = StringAt24205() + reader(CodeColumnName()).ToString().Replace("'", "''") + StringAt24206() + reader(StringAt6685()).ToString().Replace("'", "''") + StringAt24207() + reader(StringEntry10890()).ToString()

                sql = sql + StringAt24208() + reader(LookupString15505()).ToString().Replace("'", "''") + StringAt24209() + reader(GetStringSlot2388()).ToString()
                sql = sql + StringEntry10946() + reader(ColumnText1()).ToString().Replace("'", "''") + SqlFragment1() + reader(ColumnText2()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + LazyString2240() + reader(ColumnText3()).ToString().Replace("'", "''") + SqlFragment2() + reader(ColumnText4()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + StringAt24210() + reader(ColumnText5()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + StringAt24211() + reader(ColumnText6()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + LazyString2244() + reader(LazyString2245()).ToString().Replace("'", "''") + SqlFragment3() + reader(ColumnText7()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + LazyString2246() + reader(CachedText1478()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + StringAt24212() + reader(LazyString2248()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + LazyString2251() + reader(LazyString2252()).ToString().Replace("'", "''") + LazyString2253() + reader(LazyString2254()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + LazyString2255() + reader(LazyString2256()).ToString().Replace("'", "''") + LazyString2257() + reader(LazyString2258()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + LazyString2269() + reader(LazyString2270()).ToString().Replace("'", "''") + StringAt24213() + reader(LazyString2272()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + LazyString2275() + reader(LazyString2276()).ToString().Replace("'", "''") + LazyString2277() + reader(LazyString2278()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + StringAt24214() + reader(CachedText24306()).ToString().Replace("'", "''") + StringAt24215() + reader(CachedText24307()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + StringAt24216() + reader(CachedText24308()).ToString().Replace("'", "''") + StringAt24217() + reader(CachedText24309()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + StringAt24218() + reader(CachedText24310()).ToString().Replace("'", "''") + StringAt24219() + reader(CachedText24311()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + StringAt24220() + reader(GetString13380()).ToString().Replace("'", "''") + LazyString2249() + reader(LazyString2250()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + StringAt24221() + reader(StringAt24097()).ToString().Replace("'", "''") + StringAt24222() + reader(ColumnText8()).ToString().Replace("'", "''") + GetString1059()
                sql = sql + GetString1121() + CStr(newId)
                DataHelpers.RunCommand(targetConn, sql, True, True, CommonText())


                Try
                    DataHelpers.RunCommand(targetConn, SqlFragment4() + reader(GetCachedText12789()).ToString().Replace("'", "''") + SqlFragment5() + reader(GetString27366()).ToString().Replace("'", "''") + SqlFragment6() + reader(ColumnText9()).ToString().Replace("'", "''") + GetString1135() + CStr(newId), False, True, CommonText())
                Catch
                End Try


                Try
                    DataHelpers.RunCommand(targetConn, StringAt24223() + reader(StringAt24073()).ToString().Replace("'", "''") + StringAt24224() + reader(StringAt23962()).ToString().Replace("'", "''") + CachedText1460() + CStr(newId), False, True, CommonText())
                Catch
                End Try
                Try
                    DataHelpers.RunCommand(targetConn, StringAt24225() + reader(CachedText24312()).ToString().Replace("'", "''") + StringAt24226() + reader(CachedText24313()).ToString().Replace("'", "''") + StringAt24227() + reader(CachedText24314()).ToString().Replace("'", "''") + LazyString2287() + reader(GetString972()).ToString().Replace("'", "''") + CachedText1460() + CStr(newId), False, True, CommonText())
                Catch
                End Try


                Try
                    DataHelpers.RunCommand(targetConn, SqlFragment7() & reader(CachedText24315()) & GetString1121() & newId, False, True, CommonText())
                Catch
                End Try

                Try
                    DataHelpers.RunCommand(targetConn, StringAt24231() & reader(ColumnText10()).ToString().Replace("'", "''") & CachedText1460() & newId, False, True, CommonText())
                Catch
                End Try

                Try
                    DataHelpers.RunCommand(targetConn, StringAt24235() & reader(GetString9046()).ToString().Replace("'", "''") & StringAt24236() & reader(CachedText24316()) & StringAt24237() & reader(ColumnText11()).ToString().Replace("'", "''") & CachedText1460() & newId, False, True, CommonText())
                Catch
                End Try

                Try
                    DataHelpers.RunCommand(targetConn, SqlFragment8() + reader(GetString22768()).ToString().Replace("'", "''") + CachedText1460() + CStr(newId), False, True, CommonText())

                    DataHelpers.RunCommand(targetConn, StringAt24238() + CStr(Val(reader(CachedText6226()).ToString())) + GetString1046() + CStr(newId), False, True, CommonText())


                Catch
                End Try


            End If

            DataHelpers.CloseReader(cmd, reader)

        Catch
            newId = 0
        Finally
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            If cmd IsNot Nothing Then cmd.Dispose()
        End Try
        Return newId
    End Function
End Module
End Namespace
