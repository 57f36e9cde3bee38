Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DbSearchForm
    Inherits System.Windows.Forms.Form

    Private Sub ProcessGridRows(sender As Object, e As EventArgs)
        Try
            Dim intCfBatNo As Integer = 0
            Dim intPhBatNo As Integer = 0
            Dim intCfStck As Integer = 1
            Dim intCfStckID As Integer = 0
            Dim strSID As String = StringTable.EmptyText()
            Dim strSampCode As String = StringTable.EmptyText()
            Dim strChnName As String = StringTable.EmptyText()
            AppHost.ProgressWindow.Start(StringTable.StringEntry10783())
            AppHost.ProgressWindow.Bar.Step = 1
            AppHost.ProgressWindow.Bar.Value = 0
            AppHost.ProgressWindow.Bar.Maximum = ResultsGrid.RowCount
            For intR As Integer = 0 To ResultsGrid.RowCount - 1
                Try
                    strSID = ResultsGrid(StringTable.ColSourceId(), intR).Value
                    If strSID.Length > 100 Then
                        intCfStckID = Val(Mid(strSID, 101))
                        strSID = Mid(strSID, 1, 100).Trim
                    Else
                        If SearchBox.Text.Trim <> StringTable.EmptyText() Then
                            intCfStckID = SearchBox.HelpValues(SearchBox.HelpValues.Length - 1)
                            strSID = SearchBox.Text
                        Else
                            intCfStckID = 0
                            strSID = StringTable.EmptyText()
                        End If
                    End If
                    intCfStck = IIf(ResultsGrid(StringTable.ColStockType(), intR).Value = StringTable.GetString1018(), 2, 1)
                    If ResultsGrid(StringTable.StringAt6689(), intR).Value > 0 Then

                        intPhBatNo = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry10794() & Convert.ToString(ResultsGrid(StringTable.LocalizedText7677(), intR).Value).Replace("'", "''") & StringTable.StringEntry10795() & Convert.ToString(ResultsGrid(StringTable.ColAccountCode(), intR).Value).Replace("'", "''") & StringTable.GetString1059(), True)
                        If intPhBatNo = 0 Then
                            intCfBatNo = GetCfNo(ResultsGrid(StringTable.CachedString729(), intR).Value, ResultsGrid(StringTable.ColCode(), intR).Value, BalanceTools.Choice38, strSampCode, strChnName)
                            intPhBatNo = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8639(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry10835() & intPhBatNo & StringTable.StringEntry10836(), True, True, StringTable.GetString1077() & intPhBatNo)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry10837() & Convert.ToString(ResultsGrid(StringTable.ColAccountCode(), intR).Value).Replace("'", "''") & StringTable.StringEntry10838() & Convert.ToString(ResultsGrid(StringTable.LocalizedText7677(), intR).Value).Replace("'", "''") & StringTable.StringEntry10839() & ResultsGrid(StringTable.ColEntryKind(), intR).Value & StringTable.SqlFragmentA() & Convert.ToString(ResultsGrid(StringTable.ColInfo(), intR).Value).Replace("'", "''") & StringTable.GetString1094() & StringTable.StringEntry10840() & intCfStckID & StringTable.StringEntry10841() & strSID.Replace("'", "''") & StringTable.SqlFragmentB() & StringTable.StringEntry10843() & intCfBatNo & StringTable.LazyString2284() & Convert.ToString(ResultsGrid(StringTable.CachedString729(), intR).Value).Replace("'", "''") & StringTable.StringEntry10844() & Convert.ToString(ResultsGrid(StringTable.ColCode(), intR).Value).Replace("'", "''") & StringTable.GetString1094() & StringTable.SqlFragmentC() & Replace(strSampCode, "'", "''") & StringTable.GetString1094() & StringTable.SqlFragmentD() & Replace(strChnName, "'", "''") & StringTable.SqlFragmentE() & Convert.ToString(ResultsGrid(StringTable.ColDetail(), intR).Value).Replace("'", "''") & StringTable.StringEntry10845() & intCfStck & StringTable.GetString1076() & StringTable.StringAt7379() & ResultsGrid(StringTable.ColExtra(), intR).Value & StringTable.GetString4000() & mySWTOOL.melraRel.ToolModule.GetMon(ResultsGrid(StringTable.ColDate(), intR).Value, False) & StringTable.GetString1076() & StringTable.SqlFragmentF() & ResultsGrid(StringTable.ColTotal(), intR).Value & StringTable.SqlFragmentG() & ResultsGrid(StringTable.ColTotal(), intR).Value & StringTable.GetString1076() & StringTable.StringEntry10847() & ResultsGrid(StringTable.ColAmount3(), intR).Value & StringTable.StringEntry10848() & ResultsGrid(StringTable.ColAmount2(), intR).Value & StringTable.GetString1076() & StringTable.StringEntry10849() & ResultsGrid(StringTable.ColAmount1(), intR).Value & StringTable.StringEntry10850() & ResultsGrid(StringTable.StringEntry10793(), intR).Value & StringTable.GetString1076() & StringTable.StringEntry10851() & ResultsGrid(StringTable.StringAt6689(), intR).Value & StringTable.EmptyText() & StringTable.GetString1100() & intPhBatNo, False, True, StringTable.EmptyText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry10852() & intPhBatNo, False, True, StringTable.EmptyText())

                            Dim vCR As Object() = New Object(9) {}
                            vCR(BalanceTools.AccountColumn) = ResultsGrid(StringTable.ColAccountCode(), intR).Value
                            vCR(BalanceTools.CategoryColumn) = vCR(BalanceTools.AccountColumn)
                            vCR(BalanceTools.Choice55) = ResultsGrid(StringTable.LocalizedText7677(), intR).Value
                            vCR(BalanceTools.Choice57) = StringTable.EmptyText()
                            vCR(BalanceTools.Choice59) = intPhBatNo
                            vCR(BalanceTools.Choice56) = intCfStckID
                            vCR(BalanceTools.Choice53) = intCfBatNo
                            If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018() Then
                                If intCfStck = 2 Then
                                    BalanceTools.WriteAmountLine(intCfStckID, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.StringAt6689(), intR).Value)
                                    BalanceTools.WriteAmountLine(intCfBatNo, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.ColTotal(), intR).Value)
                                    If ResultsGrid(StringTable.ColEntryKind(), intR).Value = 2 Then
                                        BalanceTools.WriteAmountLine(ImportModule.AccountB1, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount1(), intR).Value)
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.AccountB2, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount2(), intR).Value)
                                        BalanceTools.WriteAmountLine(ImportModule.AccountB3, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount3(), intR).Value)
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.AccountB4, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.StringEntry10793(), intR).Value)
                                    vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColTotal(), intR).Value
                                    BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                    If ResultsGrid(StringTable.ColEntryKind(), intR).Value = 2 Then
                                        If ResultsGrid(StringTable.ColAmount1(), intR).Value > 0 Then
                                            vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColAmount1(), intR).Value
                                            vCR(BalanceTools.Choice53) = ImportModule.AccountB1
                                            BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                        End If
                                    Else
                                        If ResultsGrid(StringTable.ColAmount2(), intR).Value > 0 Then
                                            vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColAmount2(), intR).Value
                                            vCR(BalanceTools.Choice53) = ImportModule.AccountB2
                                            BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                        End If
                                        If ResultsGrid(StringTable.ColAmount3(), intR).Value > 0 Then
                                            vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColAmount3(), intR).Value
                                            vCR(BalanceTools.Choice53) = ImportModule.AccountB3
                                            BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                        End If
                                    End If
                                    If ResultsGrid(StringTable.StringEntry10793(), intR).Value > 0 Then
                                        vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.StringEntry10793(), intR).Value
                                        vCR(BalanceTools.Choice53) = ImportModule.AccountB4
                                        BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                    End If
                                Else
                                    BalanceTools.WriteAmountLine(intCfStckID, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.StringAt6689(), intR).Value)
                                    BalanceTools.WriteAmountLine(intCfBatNo, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.StringAt6689(), intR).Value)
                                    vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.StringAt6689(), intR).Value
                                    BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                End If
                            Else
                                If intCfStck = 2 Then
                                    BalanceTools.WriteAmountLine(intCfStckID, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.ColTotal(), intR).Value)
                                    BalanceTools.WriteAmountLine(intCfBatNo, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.ColTotal(), intR).Value)
                                    If ResultsGrid(StringTable.ColEntryKind(), intR).Value = 2 Then
                                        BalanceTools.WriteAmountLine(ImportModule.AccountA1, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount1(), intR).Value)
                                        BalanceTools.WriteAmountLine(ImportModule.AccountB1, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount1(), intR).Value)
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.AccountA2, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount2(), intR).Value)
                                        BalanceTools.WriteAmountLine(ImportModule.AccountB2, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount2(), intR).Value)
                                        BalanceTools.WriteAmountLine(ImportModule.AccountA3, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount3(), intR).Value)
                                        BalanceTools.WriteAmountLine(ImportModule.AccountB3, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount3(), intR).Value)
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.AccountA4, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.StringEntry10793(), intR).Value)
                                    BalanceTools.WriteAmountLine(ImportModule.AccountB4, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.StringEntry10793(), intR).Value)
                                    vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColTotal(), intR).Value
                                    BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                    If ResultsGrid(StringTable.ColEntryKind(), intR).Value = 2 Then
                                        If ResultsGrid(StringTable.ColAmount1(), intR).Value > 0 Then
                                            vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColAmount1(), intR).Value
                                            vCR(BalanceTools.Choice56) = ImportModule.AccountA1
                                            vCR(BalanceTools.Choice53) = ImportModule.AccountB1
                                            BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                        End If
                                    Else
                                        If ResultsGrid(StringTable.ColAmount2(), intR).Value > 0 Then
                                            vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColAmount2(), intR).Value
                                            vCR(BalanceTools.Choice56) = ImportModule.AccountA2
                                            vCR(BalanceTools.Choice53) = ImportModule.AccountB2
                                            BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                        End If
                                        If ResultsGrid(StringTable.ColAmount3(), intR).Value > 0 Then
                                            vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColAmount3(), intR).Value
                                            vCR(BalanceTools.Choice56) = ImportModule.AccountA3
                                            vCR(BalanceTools.Choice53) = ImportModule.AccountB3
                                            BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                        End If
                                    End If
                                    If ResultsGrid(StringTable.StringEntry10793(), intR).Value > 0 Then
                                        vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.StringEntry10793(), intR).Value
                                        vCR(BalanceTools.Choice56) = ImportModule.AccountA4
                                        vCR(BalanceTools.Choice53) = ImportModule.AccountB4
                                        BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                    End If
                                Else
                                    BalanceTools.WriteAmountLine(intCfStckID, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.ColTotal(), intR).Value)
                                    If ResultsGrid(StringTable.ColEntryKind(), intR).Value = 2 Then
                                        BalanceTools.WriteAmountLine(ImportModule.AccountA1, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount1(), intR).Value)
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.AccountA2, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount2(), intR).Value)
                                        BalanceTools.WriteAmountLine(ImportModule.AccountA3, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.ColAmount3(), intR).Value)
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.AccountA4, BalanceTools.Choice13, BalanceTools.Choice11, ResultsGrid(StringTable.StringEntry10793(), intR).Value)
                                    BalanceTools.WriteAmountLine(intCfBatNo, BalanceTools.BackupPrefix, BalanceTools.Choice11, ResultsGrid(StringTable.StringAt6689(), intR).Value)
                                    vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColTotal(), intR).Value
                                    BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                    If ResultsGrid(StringTable.ColEntryKind(), intR).Value = 2 Then
                                        If ResultsGrid(StringTable.ColAmount1(), intR).Value > 0 Then
                                            vCR(BalanceTools.Choice56) = ImportModule.AccountA1
                                            vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColAmount1(), intR).Value
                                            BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                        End If
                                    Else
                                        If ResultsGrid(StringTable.ColAmount2(), intR).Value > 0 Then
                                            vCR(BalanceTools.Choice56) = ImportModule.AccountA2
                                            vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColAmount2(), intR).Value
                                            BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                        End If
                                        If ResultsGrid(StringTable.ColAmount3(), intR).Value > 0 Then
                                            vCR(BalanceTools.Choice56) = ImportModule.AccountA3
                                            vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.ColAmount3(), intR).Value
                                            BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                        End If
                                    End If
                                    If ResultsGrid(StringTable.StringEntry10793(), intR).Value > 0 Then
                                        vCR(BalanceTools.Choice56) = ImportModule.AccountA4
                                        vCR(BalanceTools.AmountColumn) = ResultsGrid(StringTable.StringEntry10793(), intR).Value
                                        BalanceTools.WriteRecord(vCR, False, BalanceTools.Choice76)
                                    End If
                                End If
                            End If
                        End If
                    End If
                Catch ex As Exception
                    AppHost.ProgressWindow.Close()
                    Throw
                End Try
                AppHost.ProgressWindow.StepUp()
            Next
            AppHost.ProgressWindow.Close()
            MsgBox(StringTable.StringEntry10833())
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
End Namespace
