Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class ReportForm4
    Inherits Form

    Private Function ImportRow(row As Object) As Integer
        Dim recordId As Integer = 0
        Try
            If row(ColumnSlot20).ToString().Trim() <> StringTable.EmptyText() Then
                recordId = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.NextRecordIdText(), -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringEntry10955() & recordId & StringTable.GetString1160() & Convert.ToString(row(ColumnSlot20)).Replace("'", "''") & StringTable.GetString1129(), False, True, StringTable.GetString1077() & recordId)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringEntry10956() & recordId & StringTable.GetString1160() & Convert.ToString(row(ColumnSlot20)).Replace("'", "''") & StringTable.LazyString2228() & Convert.ToString(row(ColumnSlot21)).Replace("'", "''") & StringTable.LazyString2228() & IIf(row(ColumnSlot19) = StringTable.DecodedText3271(), StringTable.CachedText1437(), StringTable.AlternativeText()) & StringTable.LazyString2228() & Convert.ToString(row(ColumnSlot29)).Replace("'", "''") & StringTable.GetString1094() & row(ColumnSlot22) & StringTable.ClosingText(), False, True, StringTable.GetString1077() & recordId)
                Dim sql As String = StringTable.StringEntry10957() & IIf(row(ColumnSlot19) = StringTable.DecodedText3271(), 1, 0) & StringTable.StringEntry10958() & IIf(row(ColumnSlot19) = StringTable.DecodedText3271(), StringTable.CachedText1437(), StringTable.AlternativeText()) & StringTable.StringEntry10959()
                sql += StringTable.StringEntry10960() & Convert.ToString(row(ColumnSlot21)).Replace("'", "''") & StringTable.StringEntry10961() & row(ColumnSlot22) & StringTable.GetString1076()
                sql += StringTable.StringEntry10962() & row(ColumnSlot23) & StringTable.StringEntry10963() & row(ColumnSlot24) & StringTable.StringEntry10964() & row(ColumnSlot25) & StringTable.GetString1076()
                sql += StringTable.StringEntry10965() & Convert.ToString(row(ColumnSlot26)).Replace("'", "''") & StringTable.StringEntry10966() & Convert.ToString(row(ColumnSlot27)).Replace("'", "''") & StringTable.StringEntry10967() & Convert.ToString(row(ColumnSlot28)).Replace("'", "''") & StringTable.GetString9022() & Convert.ToString(row(ColumnSlot29)).Replace("'", "''") & StringTable.GetString1059()
                sql += StringTable.GetString1121() & recordId
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, sql, True, False, StringTable.EmptyText())
                Try
                    If Val(row(ColumnSlot22)) > 0 Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringEntry10776() & recordId & StringTable.GetString1160() & mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(StringTable.GetString5698()) & StringTable.GetString1094() & row(ColumnSlot22) & StringTable.StringEntry10778(), False, True, StringTable.StringEntry10968() & recordId)
                    End If
                Catch
                End Try
                Dim linkId As Integer = 0
                Try
                    If row(ColumnSlot30) <> StringTable.EmptyText() Then
                        linkId = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringEntry10969() & Convert.ToString(row(ColumnSlot30)).Replace("'", "''") & StringTable.GetString1059(), True)
                        If linkId = 0 Then
                            linkId = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.CachedText6226(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringEntry10970() & linkId & StringTable.ClosingText(), False, True, StringTable.GetString1077() & linkId)
                            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringEntry10971() & Convert.ToString(row(ColumnSlot30)).Replace("'", "''") & StringTable.StringEntry10972() & Convert.ToString(row(ColumnSlot21)).Replace("'", "''") & StringTable.StringEntry10973() & Convert.ToString(row(ColumnSlot27)).Replace("'", "''") & StringTable.StringEntry10974() & row(ColumnSlot22) & StringTable.StringEntry10975() & linkId, False, True, StringTable.EmptyText())
                        End If
                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringEntry10976() & linkId & StringTable.GetString1121() & recordId, False, True, StringTable.EmptyText())
                    End If
                Catch
                End Try
                Try
                    If row(ColumnSlot31) > 0 Then
                        Dim ledgerId As Integer = 0
                        If ledgerId = 0 Then
                            ledgerId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.NextLedgerIdText(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LedgerInsertText() & ledgerId & StringTable.GetString1076() & BalanceTools.Choice87 & StringTable.GetString1076() & BalanceTools.Choice09 & StringTable.StringEntry10977(), True, True, StringTable.GetString1077() & ledgerId)
                        End If
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.EntryInsertText() & DataHelpers.RunCounter & StringTable.StringEntry10978() & recordId & StringTable.EntryTypeText() & Convert.ToString(row(ColumnSlot20)).Replace("'", "''") & StringTable.EntryCodeText() & Convert.ToString(row(ColumnSlot21)).Replace("'", "''") & StringTable.LocalizedText7719() & row(ColumnSlot22) & StringTable.GetString1076() & StringTable.LocalizedText7717() & Convert.ToString(row(ColumnSlot26)).Replace("'", "''") & StringTable.GetString1094() & StringTable.GetString8585() & row(ColumnSlot31) & StringTable.StringEntry10979() & row(ColumnSlot31) & StringTable.StringEntry10980() & row(ColumnSlot31) & StringTable.StringEntry10981() & linkId & StringTable.GetString1100() & ledgerId, True, True, StringTable.EmptyText())
                        ImportModule.ApplyAdjustment(recordId, row(ColumnSlot31), BalanceTools.Choice11, BalanceTools.Choice09, 3)
                    End If
                Catch
                End Try
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

        Return recordId
    End Function
    Private Sub ReadRows(fileName As String, ByRef rows As ArrayList)
        Try

            rows = New ArrayList
            If My.Computer.FileSystem.FileExists(fileName) Then
                Dim content As String = My.Computer.FileSystem.ReadAllText(fileName)
                Dim lines() As String = Split(content, StringTable.CachedText1528)
                Dim lastIndex As Integer = lines.Length - 1
                For i As Integer = 0 To lastIndex
                    Dim fields() As String = Split(lines(i), StringTable.GetStringSlot2567)
                    rows.Add(fields)
                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    Private Sub LookupRow(key As String, rows As ArrayList, ByRef number As Integer, Optional ByRef label As String = "")
        Try
            If Not IsNothing(rows) Then
                If rows.Count > 0 Then
                    label = rows(0)(1)
                    number = rows(0)(2)
                    If key <> StringTable.EmptyText() Then
                        Dim lastIndex As Integer = rows.Count - 1
                        For i As Integer = 1 To lastIndex
                            If key.ToString() = rows(i)(0) Then
                                label = rows(i)(1)
                                number = rows(i)(2)
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
End Namespace
