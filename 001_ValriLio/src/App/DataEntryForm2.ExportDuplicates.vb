Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class DataEntryForm2
    Inherits Form

    ''' <summary>
    ''' 複製勾選單(from:2025/09/01)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub OnExportClick(sender As Object, e As EventArgs)
        Try
            If GetCheckBox10.Checked And (GetMyTextbox12.Value() = 0) Then
                MsgBox(StringTable.GetCachedText12588())
                GetMyTextbox12.Focus()
            Else
                Dim cnt = 0
                For ii = 0 To dtG_Main.RowCount - 1
                    Try
                        If dtG_Main.Item(StringTable.StringAt6430(), ii).Value Then
                            Dim mStr As String = IIf(GetCheckBox10.Checked, StringTable.GetString1018(), StringTable.GetString1102())
                            dtG_Main.Item(StringTable.CopyFlagColumn(), ii).Value = mStr

                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.StringAt12481() & mStr & StringTable.GetCachedText12589() &
                                              IIf(mStr = StringTable.GetString1018(), GetMyTextbox12.Value(), 0) & StringTable.GetString1121() &
                                              dtG_Main.Item(StringTable.GetCachedText12590(), ii).Value, False, True, StringTable.DefaultText())
                            cnt += 1
                        End If
                    Catch
                    End Try
                Next
                MsgBox(StringTable.GetString1059() & cnt & StringTable.GetString4962())
            End If
        Catch
            MsgBox(Err.Description)
        End Try

        HideOptionsPanel(sender, e)
    End Sub

    Private Sub ExportRecords()
        Try
            pgB_Export.Visible = True
            pgB_Export.BringToFront()
            lbl_Export.Visible = True
            lbl_Export.BringToFront()
            pgB_Export.Value = 0
            pgB_Export.Step = 1
            pgB_Export.Maximum = dtG_Main.RowCount

            Dim year1 = 0
            Dim year2 = 0
            Dim year3 = 0
            Dim year4 = 0
            Dim year5 = 0
            Dim year6 = 0
            Dim number = 0
            Dim cmd As OleDbCommand = Nothing
            Dim reader As OleDbDataReader = Nothing
            Dim filePath As String = Application.StartupPath & StringTable.GetString1043() &
                IIf(GetCheckBox5.Checked And GetCheckBox3.Checked, StringTable.ExportNameBoth(),
                    IIf(GetCheckBox5.Checked, StringTable.GetCachedText12591(), StringTable.GetStringSlot2656())) &
                StringTable.LazyString2009() & DataHelpers.currentAccount & StringTable.CachedText1435() &
                DataHelpers.currentPeriod & StringTable.GetCachedString2867()

            If My.Computer.FileSystem.FileExists(filePath) Then My.Computer.FileSystem.DeleteFile(filePath)
            Dim line As String = StringTable.GetCachedText12592()
            My.Computer.FileSystem.WriteAllText(filePath, line, True)

            Dim allRows, unmarkedRow, markedRow As Boolean
            For iRow = 0 To dtG_Main.RowCount - 1
                Try
                    pgB_Export.Value += 1
                Catch
                End Try

                allRows = GetCheckBox5.Checked And GetCheckBox3.Checked
                Try
                    unmarkedRow = GetCheckBox5.Checked And dtG_Main.Item(StringTable.CopyFlagColumn(), iRow).Value <> StringTable.GetString1018()
                Catch
                    unmarkedRow = GetCheckBox5.Checked
                End Try
                Try
                    markedRow = GetCheckBox3.Checked And dtG_Main.Item(StringTable.CopyFlagColumn(), iRow).Value = StringTable.GetString1018()
                Catch ex As Exception
                    markedRow = False
                End Try

                If allRows Or unmarkedRow Or markedRow Then
                    line = StringTable.DefaultText()
                    Try
                        cmd = New OleDbCommand(StringTable.SelectByIdSql() & dtG_Main.Item(StringTable.CachedString773(), iRow).Value, DataHelpers.ConnectionHolder.Connection)
                        reader = cmd.ExecuteReader()
                        reader.Read()
                        If reader.HasRows Then
                            Try
                                year1 = 0
                                If Mid(reader(StringTable.FlagsColumn()).ToString(), 1, 1) = StringTable.CachedText1434() Then
                                    Try
                                        year1 = CInt(reader(StringTable.StringAt12495()))
                                    Catch
                                    End Try
                                    If year1 = 0 Then
                                        Try
                                            year1 = CInt(IIf(reader(StringTable.FlagYearColumn1()).ToString() = StringTable.GetString1018(), 2025, 2024))
                                        Catch
                                            year1 = 2025
                                        End Try
                                    End If
                                End If
                            Catch
                            End Try

                            Try
                                year2 = 0
                                If Mid(reader(StringTable.FlagsColumn()).ToString(), 2, 1) = StringTable.CachedText1416() Then
                                    Try
                                        year2 = CInt(reader(StringTable.StringAt12495()))
                                    Catch
                                    End Try
                                    If year2 = 0 Then
                                        Try
                                            year2 = CInt(IIf(reader(StringTable.FlagYearColumn2()).ToString() = StringTable.GetString1018(), 2025, 2024))
                                        Catch
                                            year2 = 2025
                                        End Try
                                    End If
                                End If
                            Catch
                            End Try

                            Try
                                year3 = 0
                                If Mid(reader(StringTable.FlagsColumn()).ToString(), 3, 1) = StringTable.CachedText1436() Then
                                    Try
                                        year3 = CInt(reader(StringTable.StringAt12495()))
                                    Catch
                                    End Try
                                    If year3 = 0 Then
                                        Try
                                            year3 = CInt(IIf(reader(StringTable.FlagYearColumn3()).ToString() = StringTable.GetString1018(), 2025, 2024))
                                        Catch
                                            year3 = 2025
                                        End Try
                                    End If
                                End If
                            Catch
                            End Try

                            Try
                                year4 = 0
                                If Mid(reader(StringTable.FlagsColumn()).ToString(), 4, 1) = StringTable.CachedString700() Then
                                    Try
                                        year4 = CInt(reader(StringTable.StringAt12495()))
                                    Catch
                                    End Try
                                    If year4 = 0 Then
                                        Try
                                            year4 = CInt(IIf(reader(StringTable.FlagYearColumn4()).ToString() = StringTable.GetString1018(), 2025, 2024))
                                        Catch
                                            year4 = 2025
                                        End Try
                                    End If
                                End If
                            Catch
                            End Try

                            Try
                                year5 = 0
                                If reader(StringTable.LinkColumn1()) <> StringTable.DefaultText() Then
                                    Try
                                        year5 = CInt(reader(StringTable.StringAt12497()))
                                    Catch
                                    End Try
                                    If year5 = 0 Then
                                        Try
                                            year5 = CInt(IIf(reader(StringTable.LinkYearColumn1()).ToString() = StringTable.GetString1018(), 2025, 2024))
                                        Catch
                                            year5 = 2025
                                        End Try
                                    End If
                                End If
                            Catch
                            End Try

                            Try
                                year6 = 0
                                If reader(StringTable.LinkColumn2()) <> StringTable.DefaultText() Then
                                    Try
                                        year6 = CInt(reader(StringTable.StringAt12496()))
                                    Catch
                                    End Try
                                    If year6 = 0 Then
                                        Try
                                            year6 = CInt(IIf(reader(StringTable.LinkYearColumn2()).ToString() = StringTable.GetString1018(), 2025, 2024))
                                        Catch
                                            year6 = 2025
                                        End Try
                                    End If
                                End If
                            Catch
                            End Try

                            Try
                                number = CInt(Val(reader(StringTable.NumberColumn()).ToString()))
                                If number > 10000 Then number = number - 10000
                            Catch
                                number = CInt(Val(reader(StringTable.NumberColumn()).ToString()))
                            End Try

                            line = reader(StringTable.TitleColumn()).ToString().Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()) & StringTable.GetString1076() &
                                   StringTable.GetString1076() &
                                   reader(StringTable.LazyString2236()).ToString().Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()) & StringTable.GetString1076() &
                                   reader(StringTable.CachedText1478()).ToString().Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()) & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn3()).ToString().Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()) & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn4()).ToString().Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()) & StringTable.GetString1076() &
                                   Trim(reader(StringTable.DataColumn5()).ToString().Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()) & StringTable.GetString1155() & reader(StringTable.DataColumn6()).ToString()).Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()) & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn7()).ToString().Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()) & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn8()).ToString().Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()) & StringTable.GetString1076()

                            line = line + (reader(StringTable.DataColumn9()).ToString().Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()) & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn10()).ToString() & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn11()).ToString().Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()) & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn12()).ToString().Replace(StringTable.GetString1076(), StringTable.GetCachedText12593()).Replace(StringTable.CachedText1528(), StringTable.GetString1155()).Replace(StringTable.GetString9137(), StringTable.GetString1155()).Replace(StringTable.GetString9136(), StringTable.GetString1155()) & StringTable.GetString1076() &
                                   number.ToString() & StringTable.GetString1076() &
                                   IIf(Mid(reader(StringTable.FlagsColumn()).ToString(), 1, 1) = StringTable.CachedText1434(), StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1076() &
                                   IIf(Mid(reader(StringTable.FlagsColumn()).ToString(), 2, 1) = StringTable.CachedText1416(), StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1076())

                            line = line + (IIf(Mid(reader(StringTable.FlagsColumn()).ToString(), 3, 1) = StringTable.CachedText1436(), StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1076() &
                                   IIf(Mid(reader(StringTable.FlagsColumn()).ToString(), 4, 1) = StringTable.CachedString700(), StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn13()).ToString() & StringTable.GetString1076() &
                                   mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(reader(StringTable.DateColumn1()).ToString()) & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn14()).ToString() & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn15()).ToString() & StringTable.GetString1076() &
                                   reader(StringTable.StringAt12495()).ToString() & StringTable.GetString1076())

                            line = line & reader(StringTable.LinkColumn1()).ToString() & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn16()).ToString() & StringTable.GetString1076() &
                                   mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(reader(StringTable.DateColumn2()).ToString()) & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn17()).ToString() & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn18()).ToString() & StringTable.GetString1076() &
                                   year5 & StringTable.GetString1076()

                            line = line & reader(StringTable.LinkColumn2()).ToString() & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn19()).ToString() & StringTable.GetString1076() &
                                   mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(reader(StringTable.DateColumn3()).ToString()) & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn20()).ToString() & StringTable.GetString1076() &
                                   reader(StringTable.DataColumn21()).ToString() & StringTable.GetString1076() &
                                   year6 & StringTable.GetString1076()

                            line = line & year1.ToString() & StringTable.GetString1076() &
                                   year2.ToString() & StringTable.GetString1076() &
                                   year3.ToString() & StringTable.GetString1076() &
                                   year4.ToString() & StringTable.CachedText1528()

                            Try
                                lbl_Export.Text = reader(StringTable.TitleColumn()).ToString().Trim()
                                lbl_Export.Update()
                            Catch
                            End Try
                        End If
                    Catch
                    End Try

                    Dim conn As OleDbConnection = Nothing
                    DataHelpers.DisposeDbObjects(cmd, reader, conn)
                    If line.Trim() <> StringTable.DefaultText() Then My.Computer.FileSystem.WriteAllText(filePath, line, True)
                End If
            Next

            DataHelpers.RunProgram(filePath)
        Catch
            MsgBox(Err.Description)
        End Try

        pgB_Export.Visible = False
        lbl_Export.Visible = False
    End Sub

    Private Sub ShowWaitPanel(sender As Object, e As EventArgs)
        GetPanel2.Visible = True
        GetPanel2.BringToFront()
        pnl_Main.Enabled = False
        GetStylishButton4.Focus()
    End Sub

    Private Sub OnExportRecordsClick(sender As Object, e As EventArgs)
        ExportRecords()
        HideWaitPanel(sender, e)
    End Sub

    Private Sub HideWaitPanel(sender As Object, e As EventArgs)
        GetPanel2.Visible = False
        pnl_Main.Enabled = True
        dtG_Main.Focus()
    End Sub

    Private Sub FlagDuplicateEntries()
        Try
            If Not (GetComboBox17.SelectedIndex < 0) Then
                Dim iRow = 0
                Dim keyColumn As String = StringTable.DuplicateKeyColumn1()
                Dim fieldName As String = StringTable.DataColumn4()
                Dim optionIndex = GetComboBox17.SelectedIndex + 1
                Dim flag, otherFlag As String
                Dim matchCount As Integer
                Dim duplicates As ArrayList

                Select Case optionIndex
                    Case OptionTwo
                        keyColumn = StringTable.DuplicateKeyColumn2()
                        fieldName = StringTable.DuplicateField2()
                    Case OptionThree
                        keyColumn = StringTable.DuplicateKeyColumn3()
                        fieldName = StringTable.DuplicateField3()
                    Case OptionFour
                        keyColumn = StringTable.DuplicateKeyColumn4()
                        fieldName = StringTable.CachedText1478()
                    Case OptionFive
                        keyColumn = StringTable.DuplicateKeyColumn5()
                        fieldName = StringTable.NumberColumn()
                    Case OptionSix
                        keyColumn = StringTable.DuplicateKeyColumn6()
                        fieldName = StringTable.LinkColumn1()
                    Case OptionSeven
                        keyColumn = StringTable.DuplicateKeyColumn7()
                        fieldName = StringTable.LinkColumn2()
                End Select

                flag = StringTable.GetString1102()
                otherFlag = IIf(optionIndex = OptionThree, StringTable.DefaultText(), StringTable.GetString1059())
                matchCount = 0
                duplicates = New ArrayList()

                For iRow = 0 To dtG_Main.RowCount - 1
                    flag = StringTable.GetString1102()
                    matchCount = 0
                    If dtG_Main.Item(keyColumn, iRow).Value.ToString().Trim() <> StringTable.DefaultText() Then
                        Try
                            If duplicates.IndexOf(dtG_Main.Item(keyColumn, iRow).Value) > -1 Then
                                flag = StringTable.GetString1018()
                            Else
                                For jRow = 0 To dtG_Main.RowCount - 1
                                    If Not iRow = jRow Then
                                        If dtG_Main.Item(keyColumn, jRow).Value = dtG_Main.Item(keyColumn, iRow).Value Then
                                            matchCount += 1
                                            If matchCount > 0 Then
                                                flag = StringTable.GetString1018()
                                                duplicates.Add(dtG_Main.Item(keyColumn, iRow).Value)
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                        Catch
                        End Try
                    End If

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.GetCachedText12594() &
                                      IIf(optionIndex = OptionOne, StringTable.DefaultText(), StringTable.StringAt12364() & (optionIndex - 1) & StringTable.StringAt12365()) &
                                      StringTable.GetString1059() & flag & StringTable.GetString1059() &
                                      IIf(optionIndex = OptionSeven, StringTable.DefaultText(), StringTable.StringAt12367() & (optionIndex + 1) & StringTable.NextFlagTail()) &
                                      StringTable.GetString1121() & dtG_Main.Item(StringTable.GetCachedText12590(), iRow).Value, True, True, StringTable.DefaultText())
                Next
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub OnFlagDuplicatesClick(sender As Object, e As EventArgs)
        FlagDuplicateEntries()
    End Sub

    Private Sub OnDismissClick(sender As Object, e As EventArgs)
        RefreshResults(False)
    End Sub
End Class
End Namespace
