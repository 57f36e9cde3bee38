Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm2
    Inherits Form

    Private Sub ExportButtonClick(sender As Object, e As EventArgs)
        If DirectCast(AccountBox, TextBox).Text.Trim() = StringTable.EmptyText Then
            MsgBox(StringTable.GetString14759, MsgBoxStyle.Information)
            DirectCast(AccountBox, Control).Focus() : Exit Sub
        End If
        If CompanyList.Text.Trim() = StringTable.EmptyText Then
            MsgBox(StringTable.GetString14760, MsgBoxStyle.Information)
            CompanyList.Focus() : Exit Sub
        End If
        Dim companyId As Integer = CInt(Val(ReportHelpers.SafeSubstring(CompanyList.Text, 83, 0).Trim()))
        If App.Forms2.FileHelper.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.GetString1043 & companyId & StringTable.GetString1043 & DataHelpers.RunCounter & StringTable.GetCachedText12601) Then
            _lastSelection.Open(StringTable.GetString1037 & DataHelpers.ArchiveRoot & StringTable.GetString1043 & companyId & StringTable.GetStringSlot2320 & StatusFiles.TitleText)
            _detailTarget.Open(StringTable.GetString1037 & DataHelpers.ArchiveRoot & StringTable.GetString1043 & companyId & StringTable.GetString1043 & DataHelpers.RunCounter & StringTable.GetString1044 & StatusFiles.TitleText)
            Dim leftId, rightId, recordId, sourceId, extraId As Integer
            Dim accountId As Integer = CInt(AccountBox.HelpValues(AccountBox.HelpValues.Length - 1))
            Dim itemId As Integer
            Try
                itemId = 0
                Dim cmd As OleDbCommand = New OleDbCommand(StringTable.GetString14761 & accountId & StringTable.GetString14762 & accountId, DataHelpers.Db.connectionString)
                Dim rdr As OleDbDataReader = cmd.ExecuteReader
                While rdr.Read
                    Try
                        leftId = LoadRowValue(CInt(rdr(StringTable.GetString3816)))
                        rightId = LoadRowValue(CInt(rdr(StringTable.GetString14763)))
                        If rdr(StringTable.CachedString791) > 0 Then
                            recordId = CInt(ProcessQuery(StringTable.GetString14764 & rdr(StringTable.CachedString791)))
                        Else
                            itemId = DataHelpers.GetNextId(_detailTarget.connectionString, StringTable.ItemIdQuery, -1)
                            DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.GetString14765 & itemId & StringTable.StringEntry10977, True, True, StringTable.EmptyText)
                            DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.ItemInsert1 & rdr(StringTable.GetString3815).ToString().Replace("'", "''") & StringTable.ItemInsert2 & rdr(StringTable.StringEntry11013).ToString().Replace("'", "''") & StringTable.ItemInsert3 & leftId & StringTable.ItemInsert4 & rdr(StringTable.GetString14766).ToString().Replace("'", "''") & StringTable.ItemInsert5 & Val(rdr(StringTable.GetString14767).ToString()) & StringTable.ItemInsert6 & rdr(StringTable.GetString14768).ToString() & StringTable.ItemInsert7 & Val(rdr(StringTable.CachedString5497).ToString()) & StringTable.GetString1046 & itemId, False, True, StringTable.EmptyText)
                            DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.GetString1108 & rdr(StringTable.CachedText1306).ToString().Replace("'", "''") & StringTable.GetString1109 & rdr(StringTable.CachedText1305).ToString() & StringTable.GetString1110 & rdr(StringTable.CachedText1308).ToString().Replace("'", "''") & StringTable.GetString1111 & rdr(StringTable.CachedString725).ToString().Replace("'", "''") & StringTable.GetString1112 & rdr(StringTable.GetString14769).ToString() & StringTable.GetString1113 & rdr(StringTable.GetString5768).ToString().Replace("'", "''") & StringTable.GetString1114 & rightId & StringTable.GetString1115 & rdr(StringTable.GetString14770).ToString().Replace("'", "''") & StringTable.CachedText1460 & itemId, False, True, StringTable.EmptyText)
                            If RememberBox.Checked Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1260 & rdr(StringTable.RecordIdColumn), True, True, StringTable.EmptyText)
                        End If
                    Catch
                        MsgBox(StringTable.GetString14773 & Err.Description, MsgBoxStyle.Critical)
                    End Try
                End While
                DataHelpers.CloseReader(cmd, rdr, Nothing)
                ProcessQuery(StringTable.GetString14771 & accountId & StringTable.GetString14772 & accountId)
            Catch
                MsgBox(StringTable.GetString14773 & Err.Description, MsgBoxStyle.Critical)
            End Try

            Try
                DataHelpers.Db.command = New OleDbCommand(StringTable.GetString14774 & accountId & StringTable.GetString14772 & accountId, DataHelpers.Db.connectionString)
                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                While DataHelpers.Db.reader.Read
                    leftId = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.CachedString784)))
                    rightId = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.CachedString793)))
                    recordId = DataHelpers.GetNextId(_detailTarget.connectionString, StringTable.GetString1138, -1)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.GetString1139 & recordId & StringTable.GetString1076 & rightId & StringTable.GetString1076 & DataHelpers.Db.reader(StringTable.CachedString789) & StringTable.ClosingText, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.GetString1140 & DataHelpers.Db.reader(StringTable.CachedString723) & StringTable.GetString1094 & StringTable.EntryText1 & DataHelpers.Db.reader(StringTable.CachedString725).ToString().Replace("'", "''") & StringTable.LazyString2138 & rightId & StringTable.EntryText2 & leftId & StringTable.GetString1088 & DataHelpers.Db.reader(StringTable.EntryColumnA) & StringTable.EntryText3 & StringTable.EntryText4 & DataHelpers.Db.reader(StringTable.EntryColumnB).ToString().Replace("'", "''") & StringTable.GetString1090 & DataHelpers.Db.reader(StringTable.EntryColumnC).ToString().Replace("'", "''") & StringTable.GetString1091 & DataHelpers.Db.reader(StringTable.CachedString730) & StringTable.GetString1076 & StringTable.StringEntry10992 & DataHelpers.Db.reader(StringTable.CachedString732) & StringTable.GetString1076 & StringTable.GetString1097 & DataHelpers.Db.reader(StringTable.CachedString767).ToString().Replace("'", "''") & StringTable.GetString1059 & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.GetString14775 & DataHelpers.Db.reader(StringTable.CachedString758).ToString().Replace("'", "''") & StringTable.GetString1107 & recordId, False, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.LazyString2148 & DataHelpers.Db.reader(StringTable.CachedString755).ToString().Replace("'", "''") & StringTable.GetString1107 & recordId, False, True, StringTable.EmptyText)
                    If DataHelpers.Db.reader(StringTable.CachedString789) = BalanceTools.Choice02 Or DataHelpers.Db.reader(StringTable.CachedString789) = BalanceTools.Choice01 Then
                        Dim row As Object
                        If DataHelpers.Db.reader(StringTable.CachedString789) = BalanceTools.Choice02 Then
                            Try
                                Dim reportIdA As Integer = 0
                                Dim reportIdB As Integer = 0
                                Dim valueA As Integer = 0
                                Dim valueB As Integer = 0
                                Dim valueC As Integer = 0
                                Dim valueD As Integer = 0
                                Dim valueE As Integer = 0
                                Dim valueF As Integer = 0
                                Dim valueG As Integer = 0
                                If DataHelpers.Db.reader(StringTable.ResourceString14326) > 0 Then reportIdA = WriteReport(StringTable.GetString1046 & DataHelpers.Db.reader(StringTable.ResourceString14326), recordId)
                                If DataHelpers.Db.reader(StringTable.CachedText1281).ToString() = StringTable.KindCodeA Then
                                    If DataHelpers.Db.reader(StringTable.ResourceString14327) > 0 Then reportIdB = WriteReport(StringTable.GetString1046 & DataHelpers.Db.reader(StringTable.ResourceString14327), recordId)
                                    If DataHelpers.Db.reader(StringTable.CachedText1291) > 0 Then valueA = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.CachedText1291)))
                                    If DataHelpers.Db.reader(StringTable.CachedText1292) > 0 Then valueB = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.CachedText1292)))
                                    If DataHelpers.Db.reader(StringTable.CachedText1293) > 0 Then valueC = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.CachedText1293)))
                                    If DataHelpers.Db.reader(StringTable.CachedText1294) > 0 Then valueD = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.CachedText1294)))
                                    If DataHelpers.Db.reader(StringTable.CachedText1295) > 0 Then valueF = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.CachedText1295)))
                                    If DataHelpers.Db.reader(StringTable.CachedText1296) > 0 Then valueG = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.CachedText1296)))
                                ElseIf DataHelpers.Db.reader(StringTable.CachedText1281).ToString() = StringTable.KindCodeB Then
                                    If DataHelpers.Db.reader(StringTable.CachedText1298) > 0 Then valueE = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.CachedText1298)))
                                End If
                                DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.GetStringSlot2326 & Val(DataHelpers.Db.reader(StringTable.CachedText1281).ToString()) & StringTable.DetailText01 & valueE & StringTable.DetailText02 & valueA & StringTable.DetailText03 & valueB & StringTable.DetailText04 & valueC & StringTable.DetailText05 & valueD & StringTable.DetailText06 & DataHelpers.Db.reader(StringTable.CachedText1283).ToString() & StringTable.DetailText07 & DataHelpers.Db.reader(StringTable.CachedText1284).ToString() & StringTable.DetailText08 & DataHelpers.Db.reader(StringTable.CachedText1285).ToString() & StringTable.DetailText09 & DataHelpers.Db.reader(StringTable.CachedText1286).ToString() & StringTable.DetailText10 & DataHelpers.Db.reader(StringTable.CachedText1287).ToString() & StringTable.DetailText11 & DataHelpers.Db.reader(StringTable.CachedText1290).ToString() & StringTable.DetailText12 & DataHelpers.Db.reader(StringTable.CachedText1297).ToString() & StringTable.DetailText13 & DataHelpers.Db.reader(StringTable.CachedText1299).ToString() & StringTable.DetailText14 & DataHelpers.Db.reader(StringTable.CachedText1300).ToString() & StringTable.DetailText15 & DataHelpers.Db.reader(StringTable.CachedText1301).ToString().Replace("'", "''") & StringTable.DetailText16 & valueF & StringTable.DetailText17 & valueG & StringTable.DetailText18 & DataHelpers.Db.reader(StringTable.CachedText1288) & StringTable.DetailText19 & DataHelpers.Db.reader(StringTable.CachedText1289) & StringTable.DetailText20 & reportIdA & StringTable.DetailText21 & reportIdB & StringTable.GetString14776 & DataHelpers.Db.reader(StringTable.CachedText1302).ToString().Replace("'", "''") & StringTable.GetString14777 & DataHelpers.Db.reader(StringTable.CachedText1303) & StringTable.GetString1100 & recordId, False, True, StringTable.EmptyText)
                            Catch
                            End Try
                            WriteAdjustment(leftId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.Db.reader(StringTable.CachedString730)))
                            WriteAdjustment(rightId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.Db.reader(StringTable.CachedString730)))
                        Else
                            WriteAdjustment(leftId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.Db.reader(StringTable.CachedString730)))
                            WriteAdjustment(rightId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.Db.reader(StringTable.CachedString730)))
                        End If
                        row = Nothing
                        row = New Object(9) {}
                        row(BalanceTools.AccountColumn) = DataHelpers.Db.reader(StringTable.CachedString723)
                        row(BalanceTools.CategoryColumn) = StringTable.EmptyText
                        row(BalanceTools.Choice56) = IIf(DataHelpers.Db.reader(StringTable.CachedString789) = BalanceTools.Choice02, leftId, rightId)
                        row(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.CachedString730)
                        row(BalanceTools.Choice55) = DataHelpers.Db.reader(StringTable.CachedString725)
                        row(BalanceTools.Choice53) = IIf(DataHelpers.Db.reader(StringTable.CachedString789) = BalanceTools.Choice02, rightId, leftId)
                        row(BalanceTools.Choice57) = DataHelpers.Db.reader(StringTable.CachedString767)
                        row(BalanceTools.Choice59) = recordId
                        ExportRows(row, False, CInt(BalanceTools.Choice61))
                        If RememberBox.Checked Then
                            If DataHelpers.Db.reader(StringTable.CachedString789) = BalanceTools.Choice02 Then
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.Db.reader(StringTable.CachedString784)), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice12), CDbl(DataHelpers.Db.reader(StringTable.CachedString730)))
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.Db.reader(StringTable.CachedString793)), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice12), CDbl(DataHelpers.Db.reader(StringTable.CachedString730)))
                            Else
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.Db.reader(StringTable.CachedString784)), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice12), CDbl(DataHelpers.Db.reader(StringTable.CachedString730)))
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.Db.reader(StringTable.CachedString793)), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice12), CDbl(DataHelpers.Db.reader(StringTable.CachedString730)))
                            End If
                            BalanceTools.WriteStatus(CInt(BalanceTools.Choice61), CInt(DataHelpers.Db.reader(StringTable.RecordIdColumn)))
                        End If
                    End If
                    If RememberBox.Checked Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14778 & DataHelpers.Db.reader(StringTable.RecordIdColumn), False, True, StringTable.EmptyText)
                End While
                DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
            Catch
                MsgBox(StringTable.CachedString14779 & Err.Description, MsgBoxStyle.Critical)
                If DataHelpers.Db.reader IsNot Nothing AndAlso Not DataHelpers.Db.reader.IsClosed Then DataHelpers.Db.reader.Close()
            End Try
            WriteReport(StringTable.CachedString14780 & accountId & StringTable.CachedString14781 & accountId & StringTable.ClosingText, 0)

            Try
                DataHelpers.Db.command = New OleDbCommand(StringTable.CachedString14782 & accountId & StringTable.CachedString14783 & accountId & StringTable.CachedString14784 & accountId, DataHelpers.Db.connectionString)
                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                While DataHelpers.Db.reader.Read
                    sourceId = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.StringAt6489)))
                    leftId = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.CachedString784)))
                    extraId = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.StringAt6494)))
                    recordId = DataHelpers.GetNextId(_detailTarget.connectionString, StringTable.CachedText1277, -1)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14785 & recordId & StringTable.GetString1076 & DataHelpers.Db.reader(StringTable.StringAt7247) & StringTable.ClosingText, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14786 & DataHelpers.Db.reader(StringTable.CachedString723) & StringTable.RowText01 & DataHelpers.Db.reader(StringTable.GetStringSlot2395).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.RowText02 & sourceId & StringTable.EntryText2 & leftId & StringTable.StringAt7344 & extraId & StringTable.GetString1076 & StringTable.RowText03 & DataHelpers.Db.reader(StringTable.StringAt6484).ToString().Replace("'", "''") & StringTable.RowText04 & DataHelpers.Db.reader(StringTable.EntryColumnB).ToString().Replace("'", "''") & StringTable.StringAt7347 & DataHelpers.Db.reader(StringTable.StringAt6469).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.RowText05 & DataHelpers.Db.reader(StringTable.StringAt6454).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.RowText06 & DataHelpers.Db.reader(StringTable.CachedText6028).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14787 & DataHelpers.Db.reader(StringTable.CachedString14788).ToString().Replace("'", "''") & StringTable.CachedString14789 & DataHelpers.Db.reader(StringTable.CachedString14790) & StringTable.GetString1076 & StringTable.RowText07 & DataHelpers.Db.reader(StringTable.CachedText1315) & StringTable.RowText08 & DataHelpers.Db.reader(StringTable.GetStringSlot2636).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14791 & DataHelpers.Db.reader(StringTable.GetStringSlot2456) & StringTable.GetString8589 & DataHelpers.Db.reader(StringTable.GetString8590).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14792 & DataHelpers.Db.reader(StringTable.CachedString14793) & StringTable.CachedString14794 & DataHelpers.Db.reader(StringTable.CachedString14795).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString1097 & DataHelpers.Db.reader(StringTable.CachedString767).ToString().Replace("'", "''") & StringTable.GetString14540 & DataHelpers.Db.reader(StringTable.GetString14518).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14796 & DataHelpers.Db.reader(StringTable.StringAt6474).ToString().Replace("'", "''") & StringTable.StringAt7357 & DataHelpers.Db.reader(StringTable.StringAt6471) & StringTable.GetString1094 & StringTable.RowText09 & DataHelpers.Db.reader(StringTable.CachedText1306).ToString().Replace("'", "''") & StringTable.RowText10 & DataHelpers.Db.reader(StringTable.CachedText1305) & StringTable.GetString1094 & StringTable.CachedString14797 & DataHelpers.Db.reader(StringTable.CachedString14798).ToString().Replace("'", "''") & StringTable.CachedString14799 & DataHelpers.Db.reader(StringTable.CachedString14800).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.RowText11 & DataHelpers.Db.reader(StringTable.StringAt6464) & StringTable.GetString1094 & StringTable.CachedString14801 & DataHelpers.Db.reader(StringTable.CachedString14802).ToString().Replace("'", "''") & StringTable.CachedString14803 & DataHelpers.Db.reader(StringTable.CachedString14804).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14805 & DataHelpers.Db.reader(StringTable.CachedString14806).ToString().Replace("'", "''") & StringTable.CachedString14807 & DataHelpers.Db.reader(StringTable.CachedString14808) & StringTable.GetString1076 & StringTable.CachedString14809 & DataHelpers.Db.reader(StringTable.CachedString14810) & StringTable.CachedString14811 & DataHelpers.Db.reader(StringTable.CachedString14812) & StringTable.GetString1076 & StringTable.CachedString14813 & DataHelpers.Db.reader(StringTable.CachedString14814) & StringTable.CachedString14815 & DataHelpers.Db.reader(StringTable.CachedString14816) & StringTable.GetString1076 & StringTable.CachedString14817 & DataHelpers.Db.reader(StringTable.CachedString14818) & StringTable.CachedString14819 & DataHelpers.Db.reader(StringTable.CachedString14820) & StringTable.GetString1076 & StringTable.CachedString14821 & DataHelpers.Db.reader(StringTable.CachedString14822) & StringTable.CachedString14823 & DataHelpers.Db.reader(StringTable.GetCachedString2997) & StringTable.GetString1076 & StringTable.CachedString14824 & DataHelpers.Db.reader(StringTable.CachedString14825) & StringTable.CachedString14826 & DataHelpers.Db.reader(StringTable.CachedString14827) & StringTable.GetString1076 & StringTable.CachedString14828 & DataHelpers.Db.reader(StringTable.RowColumnA) & StringTable.CachedString14829 & DataHelpers.Db.reader(StringTable.CachedString14830) & StringTable.GetString1076 & StringTable.CachedString14831 & DataHelpers.Db.reader(StringTable.CachedText1436) & StringTable.CachedString14832 & DataHelpers.Db.reader(StringTable.RowColumnB) & StringTable.GetString1076 & StringTable.CachedString14833 & DataHelpers.Db.reader(StringTable.CachedString700) & StringTable.CachedString14834 & DataHelpers.Db.reader(StringTable.LazyString2010) & StringTable.GetString1076 & StringTable.CachedString14835 & DataHelpers.Db.reader(StringTable.CachedText1434) & StringTable.CachedString14836 & DataHelpers.Db.reader(StringTable.CachedString14837) & StringTable.GetString1076 & StringTable.CachedString14838 & DataHelpers.Db.reader(StringTable.CachedString14839) & StringTable.CachedString14840 & DataHelpers.Db.reader(StringTable.CachedString14841) & StringTable.GetString5772 & StringTable.RowText12 & DataHelpers.Db.reader(StringTable.DecodedText3294) & StringTable.GetString1092 & DataHelpers.Db.reader(StringTable.CachedString732) & StringTable.EmptyText & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14842 & DataHelpers.Db.reader(StringTable.GetStringSlot2366) & StringTable.StringAt7353 & DataHelpers.Db.reader(StringTable.GetStringSlot2370).ToString().Replace("'", "''") & StringTable.StringAt7354 & DataHelpers.Db.reader(StringTable.StringAt6480).ToString().Replace("'", "''") & StringTable.CachedString14843 & DataHelpers.Db.reader(StringTable.GetStringSlot2501) & StringTable.CachedString14844 & DataHelpers.Db.reader(StringTable.GetStringSlot2478) & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14845 & DataHelpers.Db.reader(StringTable.CachedString14846) & StringTable.CachedString14847 & DataHelpers.Db.reader(StringTable.CachedString14848) & StringTable.CachedString14849 & DataHelpers.Db.reader(StringTable.CachedString14850) & StringTable.CachedString14851 & DataHelpers.Db.reader(StringTable.CachedString14852) & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14853 & DataHelpers.Db.reader(StringTable.CachedString14854) & StringTable.CachedString14855 & DataHelpers.Db.reader(StringTable.CachedString14856) & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
                    Try
                        DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14857 & Val(DataHelpers.Db.reader(StringTable.CachedString14858).ToString()) & StringTable.GetString1100 & recordId, False, True, StringTable.EmptyText)
                        DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14859 & DataHelpers.Db.reader(StringTable.CachedString14860) & StringTable.CachedString14861 & DataHelpers.Db.reader(StringTable.CachedString14862) & StringTable.GetString1100 & recordId, False, True, StringTable.EmptyText)
                    Catch
                    End Try
                    WriteAdjustment(sourceId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.Db.reader(StringTable.CachedString732)))
                    WriteAdjustment(leftId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.Db.reader(StringTable.CachedString732)))
                    Dim leftRow As Object = Nothing
                    leftRow = New Object(9) {}
                    leftRow(BalanceTools.AccountColumn) = DataHelpers.Db.reader(StringTable.CachedString723)
                    leftRow(BalanceTools.CategoryColumn) = leftRow(BalanceTools.AccountColumn)
                    leftRow(BalanceTools.Choice56) = sourceId
                    leftRow(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.CachedString732)
                    leftRow(BalanceTools.Choice55) = DataHelpers.Db.reader(StringTable.GetStringSlot2395)
                    leftRow(BalanceTools.Choice53) = leftId
                    leftRow(BalanceTools.Choice57) = DataHelpers.Db.reader(StringTable.CachedString767) & StringTable.GetString1155 & DataHelpers.Db.reader(StringTable.GetString14518)
                    leftRow(BalanceTools.Choice59) = recordId
                    ExportRows(leftRow, False, CInt(BalanceTools.Choice66))
                    ExportRecords(CInt(DataHelpers.Db.reader(StringTable.RecordIdColumn)), CInt(BalanceTools.Choice80), recordId, leftId, extraId)
                    If RememberBox.Checked Then
                        BalanceTools.WriteAmountLine(CInt(DataHelpers.Db.reader(StringTable.StringAt6489)), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice12), CDbl(DataHelpers.Db.reader(StringTable.CachedString732)))
                        BalanceTools.WriteAmountLine(CInt(DataHelpers.Db.reader(StringTable.CachedString784)), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice12), CDbl(DataHelpers.Db.reader(StringTable.CachedString732)))
                        BalanceTools.WriteStatus(CInt(BalanceTools.Choice66), CInt(DataHelpers.Db.reader(StringTable.RecordIdColumn)))
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14863 & DataHelpers.Db.reader(StringTable.RecordIdColumn), False, True, StringTable.EmptyText)
                    End If
                End While
                DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
            Catch
                MsgBox(StringTable.CachedString14864 & Err.Description, MsgBoxStyle.Critical)
            End Try

            Try
                DataHelpers.Db.command = New OleDbCommand(StringTable.CachedString14865 & accountId & StringTable.CachedString14783 & accountId & StringTable.CachedString14784 & accountId, DataHelpers.Db.connectionString)
                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                While DataHelpers.Db.reader.Read
                    sourceId = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.StringAt6489)))
                    leftId = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.CachedString784)))
                    extraId = LoadRowValue(CInt(DataHelpers.Db.reader(StringTable.StringAt6494)))
                    recordId = DataHelpers.GetNextId(_detailTarget.connectionString, StringTable.CachedText1276, -1)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14866 & recordId & StringTable.GetString1076 & DataHelpers.Db.reader(StringTable.StringAt7247) & StringTable.ClosingText, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14867 & DataHelpers.Db.reader(StringTable.CachedString723) & StringTable.RowText01 & DataHelpers.Db.reader(StringTable.GetStringSlot2395).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.RowText02 & sourceId & StringTable.EntryText2 & leftId & StringTable.StringAt7344 & extraId & StringTable.GetString1076 & StringTable.RowText03 & DataHelpers.Db.reader(StringTable.StringAt6484).ToString().Replace("'", "''") & StringTable.RowText04 & DataHelpers.Db.reader(StringTable.EntryColumnB).ToString().Replace("'", "''") & StringTable.StringAt7347 & DataHelpers.Db.reader(StringTable.StringAt6469).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.RowText05 & DataHelpers.Db.reader(StringTable.StringAt6454).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.RowText06 & DataHelpers.Db.reader(StringTable.CachedText6028).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14787 & DataHelpers.Db.reader(StringTable.CachedString14788).ToString().Replace("'", "''") & StringTable.CachedString14789 & DataHelpers.Db.reader(StringTable.CachedString14790) & StringTable.GetString1076 & StringTable.RowText07 & DataHelpers.Db.reader(StringTable.CachedText1315) & StringTable.RowText08 & DataHelpers.Db.reader(StringTable.GetStringSlot2636).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14791 & DataHelpers.Db.reader(StringTable.GetStringSlot2456) & StringTable.GetString8589 & DataHelpers.Db.reader(StringTable.GetString8590).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14792 & DataHelpers.Db.reader(StringTable.CachedString14793) & StringTable.CachedString14794 & DataHelpers.Db.reader(StringTable.CachedString14795).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString1097 & DataHelpers.Db.reader(StringTable.CachedString767).ToString().Replace("'", "''") & StringTable.GetString14540 & DataHelpers.Db.reader(StringTable.GetString14518).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14796 & DataHelpers.Db.reader(StringTable.StringAt6474).ToString().Replace("'", "''") & StringTable.StringAt7357 & DataHelpers.Db.reader(StringTable.StringAt6471) & StringTable.GetString1094 & StringTable.RowText09 & DataHelpers.Db.reader(StringTable.CachedText1306).ToString().Replace("'", "''") & StringTable.RowText10 & DataHelpers.Db.reader(StringTable.CachedText1305) & StringTable.GetString1094 & StringTable.CachedString14797 & DataHelpers.Db.reader(StringTable.CachedString14798).ToString().Replace("'", "''") & StringTable.CachedString14799 & DataHelpers.Db.reader(StringTable.CachedString14800).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.RowText11 & DataHelpers.Db.reader(StringTable.StringAt6464) & StringTable.GetString1094 & StringTable.CachedString14801 & DataHelpers.Db.reader(StringTable.CachedString14802).ToString().Replace("'", "''") & StringTable.CachedString14803 & DataHelpers.Db.reader(StringTable.CachedString14804).ToString().Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14805 & DataHelpers.Db.reader(StringTable.CachedString14806).ToString().Replace("'", "''") & StringTable.CachedString14807 & DataHelpers.Db.reader(StringTable.CachedString14808) & StringTable.GetString1076 & StringTable.CachedString14809 & DataHelpers.Db.reader(StringTable.CachedString14810) & StringTable.CachedString14811 & DataHelpers.Db.reader(StringTable.CachedString14812) & StringTable.GetString1076 & StringTable.CachedString14813 & DataHelpers.Db.reader(StringTable.CachedString14814) & StringTable.CachedString14815 & DataHelpers.Db.reader(StringTable.CachedString14816) & StringTable.GetString1076 & StringTable.CachedString14817 & DataHelpers.Db.reader(StringTable.CachedString14818) & StringTable.CachedString14819 & DataHelpers.Db.reader(StringTable.CachedString14820) & StringTable.GetString1076 & StringTable.CachedString14821 & DataHelpers.Db.reader(StringTable.CachedString14822) & StringTable.CachedString14823 & DataHelpers.Db.reader(StringTable.GetCachedString2997) & StringTable.GetString1076 & StringTable.CachedString14824 & DataHelpers.Db.reader(StringTable.CachedString14825) & StringTable.CachedString14826 & DataHelpers.Db.reader(StringTable.CachedString14827) & StringTable.GetString1076 & StringTable.CachedString14828 & DataHelpers.Db.reader(StringTable.RowColumnA) & StringTable.CachedString14829 & DataHelpers.Db.reader(StringTable.CachedString14830) & StringTable.GetString1076 & StringTable.CachedString14831 & DataHelpers.Db.reader(StringTable.CachedText1436) & StringTable.CachedString14832 & DataHelpers.Db.reader(StringTable.RowColumnB) & StringTable.GetString1076 & StringTable.CachedString14833 & DataHelpers.Db.reader(StringTable.CachedString700) & StringTable.CachedString14834 & DataHelpers.Db.reader(StringTable.LazyString2010) & StringTable.GetString1076 & StringTable.CachedString14835 & DataHelpers.Db.reader(StringTable.CachedText1434) & StringTable.CachedString14836 & DataHelpers.Db.reader(StringTable.CachedString14837) & StringTable.GetString1076 & StringTable.CachedString14838 & DataHelpers.Db.reader(StringTable.CachedString14839) & StringTable.CachedString14840 & DataHelpers.Db.reader(StringTable.CachedString14841) & StringTable.GetString5772 & StringTable.RowText12 & DataHelpers.Db.reader(StringTable.DecodedText3294) & StringTable.GetString1092 & DataHelpers.Db.reader(StringTable.CachedString732) & StringTable.EmptyText & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14868 & DataHelpers.Db.reader(StringTable.GetStringSlot2366) & StringTable.StringAt7353 & DataHelpers.Db.reader(StringTable.GetStringSlot2370).ToString().Replace("'", "''") & StringTable.StringAt7354 & DataHelpers.Db.reader(StringTable.StringAt6480).ToString().Replace("'", "''") & StringTable.CachedString14843 & DataHelpers.Db.reader(StringTable.GetStringSlot2501) & StringTable.CachedString14844 & DataHelpers.Db.reader(StringTable.GetStringSlot2478) & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14869 & DataHelpers.Db.reader(StringTable.CachedString14846) & StringTable.CachedString14847 & DataHelpers.Db.reader(StringTable.CachedString14848) & StringTable.CachedString14849 & DataHelpers.Db.reader(StringTable.CachedString14850) & StringTable.CachedString14851 & DataHelpers.Db.reader(StringTable.CachedString14852) & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
                    If Val(DataHelpers.ReadScalar(_detailTarget.connectionString, StringTable.CachedString14870 & recordId, True)) = 1 Then DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14871 & recordId, False, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14872 & DataHelpers.Db.reader(StringTable.CachedString14873) & StringTable.GetString1107 & recordId, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14874 & DataHelpers.Db.reader(StringTable.CachedString14854) & StringTable.CachedString14855 & DataHelpers.Db.reader(StringTable.CachedString14856) & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
                    Try
                        DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14875 & Val(DataHelpers.Db.reader(StringTable.CachedString14858).ToString()) & StringTable.GetString1100 & recordId, False, True, StringTable.EmptyText)
                        DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14876 & DataHelpers.Db.reader(StringTable.CachedString14860) & StringTable.CachedString14861 & DataHelpers.Db.reader(StringTable.CachedString14862) & StringTable.GetString1100 & recordId, False, True, StringTable.EmptyText)
                    Catch
                    End Try
                    WriteAdjustment(leftId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.Db.reader(StringTable.CachedString732)))
                    WriteAdjustment(sourceId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.Db.reader(StringTable.CachedString732)))
                    Dim rightRow As Object = Nothing
                    rightRow = New Object(9) {}
                    rightRow(BalanceTools.AccountColumn) = DataHelpers.Db.reader(StringTable.CachedString723)
                    rightRow(BalanceTools.CategoryColumn) = rightRow(BalanceTools.AccountColumn)
                    rightRow(BalanceTools.Choice56) = leftId
                    rightRow(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.CachedString732)
                    rightRow(BalanceTools.Choice55) = DataHelpers.Db.reader(StringTable.GetStringSlot2395)
                    rightRow(BalanceTools.Choice53) = sourceId
                    rightRow(BalanceTools.Choice57) = DataHelpers.Db.reader(StringTable.CachedString767) & StringTable.GetString1155 & DataHelpers.Db.reader(StringTable.GetString14518)
                    rightRow(BalanceTools.Choice59) = recordId
                    ExportRows(rightRow, False, CInt(BalanceTools.Choice67))
                    ExportRecords(CInt(DataHelpers.Db.reader(StringTable.RecordIdColumn)), CInt(BalanceTools.Choice81), recordId, leftId, extraId)
                    If RememberBox.Checked Then
                        BalanceTools.WriteAmountLine(CInt(DataHelpers.Db.reader(StringTable.CachedString784)), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice12), CDbl(DataHelpers.Db.reader(StringTable.CachedString732)))
                        BalanceTools.WriteAmountLine(CInt(DataHelpers.Db.reader(StringTable.StringAt6489)), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice12), CDbl(DataHelpers.Db.reader(StringTable.CachedString732)))
                        BalanceTools.WriteStatus(CInt(BalanceTools.Choice67), CInt(DataHelpers.Db.reader(StringTable.RecordIdColumn)))
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14877 & DataHelpers.Db.reader(StringTable.RecordIdColumn), False, True, StringTable.EmptyText)
                    End If
                End While
                DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
            Catch
                MsgBox(StringTable.CachedString14878 & Err.Description, MsgBoxStyle.Critical)
            End Try
            _detailTarget.connectionString.Close()
            _lastSelection.connectionString.Close()
            MsgBox(StringTable.CachedString14879, MsgBoxStyle.Information)
            DirectCast(AccountBox, Control).Focus()
        Else
            MsgBox(StringTable.CachedString14880, MsgBoxStyle.Information)
            CompanyList.Focus()
        End If
    End Sub

End Class
End Namespace
