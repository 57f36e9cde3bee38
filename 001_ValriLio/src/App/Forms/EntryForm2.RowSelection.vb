Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports myGTOOL.MyStr
Imports Localization
Imports Word = Microsoft.Office.Interop.Word
Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

    Private Sub HandleRowSelected(sender As Object, e As EventArgs)
        If IsNothing(RecordsGrid.CurrentRow) Then Exit Sub
        Dim ec As Integer = DateHelper.ParseMonth(RecordsGrid.CurrentRow.Cells(DG.Name).Value)
        If ec >= 1 And ec <= 12 Then
            If _entryMode = BalanceTools.Choice33 Then
                If DataHelpers.ScoreGrid(ec, 6) = 1 Then
                    MsgBox(StringTable.LockedPeriodMessage, MsgBoxStyle.Information)
                    Exit Sub
                End If
            ElseIf _entryMode = BalanceTools.Choice35 Then
                If DataHelpers.ScoreGrid(ec, 7) = 1 Then
                    MsgBox(StringTable.LockedPeriodMessage, MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

        End If
        Try
            If IsNothing(RecordsGrid.CurrentRow) = False Then '點選資料
                DataHelpers.Db.command = New OleDbCommand(StringTable.GetCachedString2947 & _recordKey & StringTable.GetString1046 & RecordsGrid.CurrentRow.Cells(GetSrNoColumn.Name).Value, DataHelpers.Db.connectionString) '包含子公司
                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                DataHelpers.Db.reader.Read()
                If DataHelpers.Db.reader.HasRows = True Then
                    _currentId = DataHelpers.GetNewId(DataHelpers.Db.connectionString, _recordKey, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetText3705 & _recordKey & StringTable.LookupString15174 & _currentId & StringTable.GetString1076 & DataHelpers.Db.reader(StringTable.StringAt7247) & StringTable.SqlFragment01, True, True, StringTable.ExecOption)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _recordKey & StringTable.StringAt7343 & DataHelpers.Db.reader(StringTable.CachedString723) & StringTable.CachedString29292 & StringTable.SqlFragment02 & DataHelpers.Db.reader(StringTable.StringAt6489) & StringTable.SqlFragment03 & DataHelpers.Db.reader(StringTable.CachedString784) & StringTable.StringAt7344 & DataHelpers.Db.reader(StringTable.StringAt6494) & StringTable.GetString1076 & StringTable.SqlFragment04 & DataHelpers.Db.reader(StringTable.StringAt6484).ToString.Replace("'", "''") & StringTable.SqlFragment05 & DataHelpers.Db.reader(StringTable.FieldName01).ToString.Replace("'", "''") & StringTable.StringAt7347 & DataHelpers.Db.reader(StringTable.StringAt6469).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.SqlFragment06 & DataHelpers.Db.reader(StringTable.StringAt6454).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.SqlFragment07 & DataHelpers.Db.reader(StringTable.CachedText6028).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14787 & DataHelpers.Db.reader(StringTable.CachedString14788).ToString.Replace("'", "''") & StringTable.CachedString14789 & DataHelpers.Db.reader(StringTable.CachedString14790) & StringTable.GetString1076 & StringTable.SqlFragment08 & DataHelpers.Db.reader(StringTable.CachedText1315) & StringTable.SqlFragment09 & DataHelpers.Db.reader(StringTable.GetStringSlot2636).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14791 & DataHelpers.Db.reader(StringTable.GetStringSlot2456) & StringTable.GetString8589 & DataHelpers.Db.reader(StringTable.GetString8590).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14792 & DataHelpers.Db.reader(StringTable.CachedString14793) & StringTable.CachedString14794 & DataHelpers.Db.reader(StringTable.CachedString14795).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString1097 & DataHelpers.Db.reader(StringTable.CachedString767).ToString.Replace("'", "''") & StringTable.GetString14540 & DataHelpers.Db.reader(StringTable.GetString14518).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14796 & DataHelpers.Db.reader(StringTable.StringAt6474).ToString.Replace("'", "''") & StringTable.StringAt7357 & DataHelpers.Db.reader(StringTable.StringAt6471) & StringTable.GetString1094 & StringTable.SqlFragment10 & DataHelpers.Db.reader(StringTable.CachedText1306).ToString.Replace("'", "''") & StringTable.SqlFragment11 & DataHelpers.Db.reader(StringTable.CachedText1305) & StringTable.GetString1094 & StringTable.CachedString14797 & DataHelpers.Db.reader(StringTable.CachedString14798).ToString.Replace("'", "''") & StringTable.CachedString14799 & DataHelpers.Db.reader(StringTable.CachedString14800).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.SqlFragment12 & DataHelpers.Db.reader(StringTable.StringAt6464) & StringTable.GetString1094 & StringTable.CachedString14801 & DataHelpers.Db.reader(StringTable.CachedString14802).ToString.Replace("'", "''") & StringTable.CachedString14803 & DataHelpers.Db.reader(StringTable.CachedString14804).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14805 & DataHelpers.Db.reader(StringTable.CachedString14806) & StringTable.CachedString14807 & DataHelpers.Db.reader(StringTable.CachedString14808) & StringTable.GetString1076 & StringTable.CachedString14809 & DataHelpers.Db.reader(StringTable.CachedString14810) & StringTable.CachedString14811 & DataHelpers.Db.reader(StringTable.CachedString14812) & StringTable.GetString1076 & StringTable.CachedString14813 & DataHelpers.Db.reader(StringTable.CachedString14814) & StringTable.CachedString14815 & DataHelpers.Db.reader(StringTable.CachedString14816) & StringTable.GetString1076 & StringTable.CachedString14817 & DataHelpers.Db.reader(StringTable.CachedString14818) & StringTable.CachedString14819 & DataHelpers.Db.reader(StringTable.CachedString14820) & StringTable.GetString1076 & StringTable.CachedString14821 & DataHelpers.Db.reader(StringTable.CachedString14822) & StringTable.CachedString14823 & DataHelpers.Db.reader(StringTable.GetCachedString2997) & StringTable.GetString1076 & StringTable.CachedString14824 & DataHelpers.Db.reader(StringTable.CachedString14825) & StringTable.CachedString14826 & DataHelpers.Db.reader(StringTable.CachedString14827) & StringTable.GetString1076 & StringTable.CachedString14828 & DataHelpers.Db.reader(StringTable.FieldName02) & StringTable.CachedString14829 & DataHelpers.Db.reader(StringTable.CachedString14830) & StringTable.GetString1076 & StringTable.CachedString14831 & DataHelpers.Db.reader(StringTable.CachedText1436) & StringTable.CachedString14832 & DataHelpers.Db.reader(StringTable.FieldName03) & StringTable.GetString1076 & StringTable.CachedString14833 & DataHelpers.Db.reader(StringTable.CachedString700) & StringTable.CachedString14834 & DataHelpers.Db.reader(StringTable.LazyString2010) & StringTable.GetString1076 & StringTable.CachedString14835 & DataHelpers.Db.reader(StringTable.CachedText1434) & StringTable.CachedString14836 & DataHelpers.Db.reader(StringTable.CachedString14837) & StringTable.GetString1076 & StringTable.CachedString14838 & DataHelpers.Db.reader(StringTable.CachedString14839) & StringTable.CachedString14840 & DataHelpers.Db.reader(StringTable.CachedString14841) & StringTable.GetString5772 & StringTable.SqlFragment13 & DataHelpers.Db.reader(StringTable.DecodedText3294) & StringTable.GetString1092 & DataHelpers.Db.reader(StringTable.CachedString732) & StringTable.ExecOption & StringTable.GetString1100 & _currentId, True, True, StringTable.ExecOption)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _recordKey & StringTable.CachedString29118 & DataHelpers.Db.reader(StringTable.GetStringSlot2366) & StringTable.StringAt7353 & DataHelpers.Db.reader(StringTable.GetStringSlot2370).ToString.Replace("'", "''") & StringTable.StringAt7354 & DataHelpers.Db.reader(StringTable.StringAt6480).ToString.Replace("'", "''") & StringTable.CachedString14843 & DataHelpers.Db.reader(StringTable.GetStringSlot2501) & StringTable.CachedString14844 & DataHelpers.Db.reader(StringTable.GetStringSlot2478) & StringTable.GetString1100 & _currentId, True, True, StringTable.ExecOption)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _recordKey & StringTable.CachedString29119 & DataHelpers.Db.reader(StringTable.CachedString14846) & StringTable.CachedString14847 & DataHelpers.Db.reader(StringTable.CachedString14848) & StringTable.CachedString14849 & DataHelpers.Db.reader(StringTable.CachedString14850) & StringTable.CachedString14851 & DataHelpers.Db.reader(StringTable.CachedString14852) & StringTable.GetString1100 & _currentId, True, True, StringTable.ExecOption)
                    If _entryMode = BalanceTools.Choice35 Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString29293 & DataHelpers.Db.reader(StringTable.StringAt6497) & StringTable.GetString1046 & _currentId, False, True, StringTable.ExecOption)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14872 & DataHelpers.Db.reader(StringTable.CachedString14873) & StringTable.GetString1107 & _currentId, True, True, StringTable.ExecOption)
                    Else
                        Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString29125 & DataHelpers.Db.reader(StringTable.CachedString14873) & StringTable.GetString1107 & _currentId, False, True, StringTable.ExecOption)
                        Catch
                        End Try
                    End If
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString29122 & _currentId, False, True, StringTable.ExecOption)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _recordKey & StringTable.CachedString29120 & DataHelpers.Db.reader(StringTable.CachedString14854) & StringTable.CachedString14855 & DataHelpers.Db.reader(StringTable.CachedString14856) & StringTable.GetString1100 & _currentId, True, True, StringTable.ExecOption)
                    Try
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _recordKey & StringTable.CachedString29121 & DataHelpers.Db.reader(StringTable.CachedString14860) & StringTable.CachedString14861 & DataHelpers.Db.reader(StringTable.CachedString14862) & StringTable.GetString1100 & _currentId, False, True, StringTable.ExecOption)
                        '大陸開票
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _recordKey & StringTable.SqlFragment14 & DataHelpers.Db.reader(StringTable.CachedString29294).ToString & StringTable.CachedString29295 & DataHelpers.Db.reader(StringTable.CachedString29296).ToString & StringTable.CachedString29297 & DataHelpers.Db.reader(StringTable.CachedString29298).ToString & StringTable.CachedString29299 & DataHelpers.Db.reader(StringTable.CachedString29300).ToString & StringTable.CachedString29301 & DataHelpers.Db.reader(StringTable.CachedString29302).ToString & StringTable.CachedString29303 & DataHelpers.Db.reader(StringTable.CachedString29304).ToString & StringTable.CachedString29305 & DataHelpers.Db.reader(StringTable.CachedString29306).ToString & StringTable.CachedString29307 & DataHelpers.Db.reader(StringTable.CachedString29308).ToString & StringTable.CachedString29309 & DataHelpers.Db.reader(StringTable.CachedString29310).ToString & StringTable.CachedText1460 & _currentId, False, True, StringTable.ExecOption)
                    Catch
                    End Try


                    If _entryMode = BalanceTools.Choice33 Then
                        BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732)) '銀行
                        BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732)) '負擔子公司
                    Else
                        BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732)) '負擔子公司
                        BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732)) '銀行
                    End If

                    Dim aa As Object = Nothing
                    ReDim aa(9)
                    aa(BalanceTools.AccountColumn) = DataHelpers.Db.reader(StringTable.CachedString723)
                    aa(BalanceTools.CategoryColumn) = aa(BalanceTools.AccountColumn)
                    aa(BalanceTools.Choice56) = IIf(_entryMode = BalanceTools.Choice33, DataHelpers.Db.reader(StringTable.StringAt6489), DataHelpers.Db.reader(StringTable.CachedString784))
                    aa(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.CachedString732)
                    aa(BalanceTools.Choice55) = DataHelpers.Db.reader(StringTable.GetStringSlot2395)

                    aa(BalanceTools.Choice53) = IIf(_entryMode = BalanceTools.Choice33, DataHelpers.Db.reader(StringTable.CachedString784), DataHelpers.Db.reader(StringTable.StringAt6489))
                    aa(BalanceTools.Choice57) = DataHelpers.Db.reader(StringTable.CachedString767).ToString & StringTable.GetString1155 & DataHelpers.Db.reader(StringTable.GetString14518).ToString
                    aa(BalanceTools.Choice59) = _currentId
                    BalanceTools.WriteRecord(aa, False, IIf(_entryMode = BalanceTools.Choice33, BalanceTools.Choice66, BalanceTools.Choice67))
                    DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                    '設定財務會計
                    DataHelpers.Db.command = New OleDbCommand(StringTable.CachedString15136 & CStr(PeriodId) & StringTable.StringAt7263 & RecordsGrid.CurrentRow.Cells(GetSrNoColumn.Name).Value, DataHelpers.Db.connectionString)
                    DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                    While DataHelpers.Db.reader.Read
                        _currentRecordId = DataHelpers.GetNewId(DataHelpers.Db.connectionString, StringTable.CachedText6159, -1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14913 & _currentRecordId & StringTable.GetString1076 & DataHelpers.Db.reader(StringTable.GetString4947) & StringTable.GetString1076 & DataHelpers.Db.reader(StringTable.FieldName06) & StringTable.GetString1076 & _currentId & StringTable.SqlFragment01, True, True, StringTable.ExecOption)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14914 & DataHelpers.Db.reader(StringTable.StringAt7103) & StringTable.GetString1087 & DataHelpers.Db.reader(StringTable.CachedString784) & StringTable.LocalizedText7715 & DataHelpers.Db.reader(StringTable.StringAt6494) & StringTable.GetString1076 & StringTable.GetString8581 & DataHelpers.Db.reader(StringTable.FieldName04) & StringTable.SqlFragment15 & DataHelpers.Db.reader(StringTable.CachedText6064) & StringTable.GetString1094 & StringTable.GetString8582 & DataHelpers.Db.reader(StringTable.FieldName05) & StringTable.GetString1094 & StringTable.SqlFragment16 & DataHelpers.Db.reader(StringTable.FieldName01).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14915 & DataHelpers.Db.reader(StringTable.CachedString14916) & StringTable.CachedString14917 & DataHelpers.Db.reader(StringTable.CachedString14918) & StringTable.GetString1094 & StringTable.GetString8585 & DataHelpers.Db.reader(StringTable.GetString3955) & StringTable.SqlFragment17 & DataHelpers.Db.reader(StringTable.GetStringSlot2462) & StringTable.GetString1076 & StringTable.CachedString14919 & DataHelpers.Db.reader(StringTable.CachedString14920) & StringTable.CachedString14921 & DataHelpers.Db.reader(StringTable.CachedString14922) & StringTable.CachedString14923 & DataHelpers.Db.reader(StringTable.CachedString14924) & StringTable.GetString1076 & StringTable.CachedString14925 & DataHelpers.Db.reader(StringTable.CachedString14926) & StringTable.CachedString14927 & DataHelpers.Db.reader(StringTable.CachedString14928) & StringTable.GetString1076 & StringTable.CachedString14929 & DataHelpers.Db.reader(StringTable.StringEntry11052) & StringTable.SqlFragment18 & DataHelpers.Db.reader(StringTable.GetString801) & StringTable.GetString1076 & StringTable.GetString1097 & DataHelpers.Db.reader(StringTable.CachedString767) & StringTable.CachedString14930 & DataHelpers.Db.reader(StringTable.CachedString14931) & StringTable.GetString1076 & StringTable.CachedString14932 & DataHelpers.Db.reader(StringTable.CachedString14933) & StringTable.CachedString14934 & DataHelpers.Db.reader(StringTable.CachedString14935) & StringTable.GetString1094 & StringTable.GetString8770 & DataHelpers.Db.reader(StringTable.CachedString723) & StringTable.GetString1094 & StringTable.CachedString14936 & DataHelpers.Db.reader(StringTable.GetStringSlot2388) & StringTable.CachedString14937 & DataHelpers.Db.reader(StringTable.CachedString14938) & StringTable.GetString1094 & StringTable.CachedString14939 & DataHelpers.Db.reader(StringTable.CachedString14940) & StringTable.GetString1059 & StringTable.GetString1100 & _currentRecordId, True, True, StringTable.ExecOption)
                        If _entryMode = BalanceTools.Choice35 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14941 & DataHelpers.Db.reader(StringTable.CachedText1315) & StringTable.LocalizedText7720 & DataHelpers.Db.reader(StringTable.GetStringSlot2456) & StringTable.CachedString14942 & DataHelpers.Db.reader(StringTable.CachedString14820) & StringTable.CachedString14943 & DataHelpers.Db.reader(StringTable.CachedString14822) & StringTable.CachedString14944 & DataHelpers.Db.reader(StringTable.CachedString14816) & StringTable.CachedString14945 & DataHelpers.Db.reader(StringTable.CachedString14818) & StringTable.CachedString14946 & DataHelpers.Db.reader(StringTable.CachedString14839) & StringTable.CachedString14947 & DataHelpers.Db.reader(StringTable.CachedString14841) & StringTable.CachedString14948 & DataHelpers.Db.reader(StringTable.CachedString14846) & StringTable.CachedString14949 & DataHelpers.Db.reader(StringTable.CachedString14848) & StringTable.CachedString14950 & DataHelpers.Db.reader(StringTable.CachedString14850) & StringTable.CachedString14951 & DataHelpers.Db.reader(StringTable.CachedString14852) & StringTable.CachedString14952 & DataHelpers.Db.reader(StringTable.CachedString14854) & StringTable.CachedString14953 & DataHelpers.Db.reader(StringTable.CachedString14856) & StringTable.SqlFragment19 & DataHelpers.Db.reader(StringTable.GetStringSlot2478) & StringTable.GetString1046 & _currentRecordId, True, True, StringTable.ExecOption)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14954 & DataHelpers.Db.reader(StringTable.GetStringSlot2460) & StringTable.GetString8816 & DataHelpers.Db.reader(StringTable.GetStringSlot2458) & StringTable.GetString1046 & _currentRecordId, True, True, StringTable.ExecOption)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14955 & DataHelpers.Db.reader(StringTable.CachedText1395) & StringTable.CachedString14956 & DataHelpers.Db.reader(StringTable.CachedString14957) & StringTable.CachedString14958 & DataHelpers.Db.reader(StringTable.CachedString14959) & StringTable.CachedString14960 & DataHelpers.Db.reader(StringTable.CachedString14961) & StringTable.CachedString14962 & DataHelpers.Db.reader(StringTable.CachedText1398) & StringTable.CachedString29311 & DataHelpers.Db.reader(StringTable.GetString13155) & StringTable.GetString1046 & _currentRecordId, True, True, StringTable.ExecOption)
                            Try
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString29144 & DataHelpers.Db.reader(StringTable.CachedString29208) & StringTable.CachedString29312 & DataHelpers.Db.reader(StringTable.CachedString14860) & StringTable.CachedString14861 & DataHelpers.Db.reader(StringTable.CachedString14862) & StringTable.GetString1100 & _currentRecordId, False, True, StringTable.ExecOption)
                            Catch
                            End Try
                        End If
                        BalanceTools.UpdateBalance(
                        DataHelpers.Db.reader(StringTable.FieldName04), DataHelpers.Db.reader(StringTable.GetString3955), BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.FieldName06), Nothing)
                    End While
                End If
                DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                LoadData()
                MsgBox(StringTable.GetString8602, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
            If DataHelpers.Db.reader IsNot Nothing AndAlso Not DataHelpers.Db.reader.IsClosed Then
                DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
            End If
        End Try
    End Sub
End Class
End Namespace
