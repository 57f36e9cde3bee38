' Builds a report from two OleDb queries and writes it either into a copy of an Excel template or
' into a delimited text file, depending on RadioButtonTwo. ExportToExcel first writes two header
' lines, then reads both queries into an ArrayList of 13-slot rows, with slot 0 unused, and logs
' records that lack a key value. Only after both reads does it write the collected rows, from
' sheet row 6 or as text lines. The shared progress form runs twice: once over the estimated
' record count and once over the collected rows. At the end the output path is shown on the form,
' and the log is opened if any record was logged.
Imports System.Data.OleDb
Imports System.Reflection
Imports Microsoft.Office.Interop
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm4
    Inherits Form

    ''' <summary>
    ''' Any exception not caught by an inner handler ends in a critical message box. The Finally
    ''' block quits an Excel instance that was started but not yet released.
    ''' </summary>
    Private Sub ExportToExcel()
        Dim xlApp As Excel.Application = Nothing
        Try
            ' The output name comes from the filter combo when the filtered option is set, from
            ' the file combo when the all-files option is set, and from a fixed string otherwise.
            ' IIf evaluates all three branches every time, so each one must be readable whichever
            ' option is selected.
            Dim FileName As String = IIf(RadioButtonFilteredFieldAdv.Checked = True, ComboBoxFieldAdv.Text, IIf(RadioButtonAllFiles.Checked = True, cbFileNameAdv.Text, StringTable.GetString4017()))
            ' Used only in Excel mode. In text mode it is replaced by TextFileFullPath at the end,
            ' so a single existence check covers both outputs.
            Dim FileNameFullPath As String = DataHelpers.ReportFolder & StringTable.StringAt17964() & DataHelpers.SettingsStore(DataHelpers.FirstSettingKey) & StringTable.CachedText1435() & FileName & StringTable.OutputFileSuffix()
            Dim TemplateFileName As String = DataHelpers.TemplateFolder & StringTable.StringAt17965()
            Dim xlWorkBook As Excel.Workbook = Nothing
            Dim xlWorkSheet As Excel.Worksheet = Nothing
            ' Ind is the worksheet row: 1 and 2 for the header, then reset to 6 for data. After
            ' the write loop, a value of 6 means no row was written.
            Dim Ind As Integer = 1
            Dim cmd As OleDbCommand = Nothing
            Dim DR As OleDbDataReader = Nothing
            ' Each element is an Object array Row(12) whose slots 1 to 12 map to the output
            ' columns; slot 0 is never set.
            Dim ArrList As New ArrayList
            Dim LogFileName As String = DataHelpers.ReportFolder & StringTable.StringAt17966()
            Dim TextFileFullPath As String = DataHelpers.ReportFolder & StringTable.StringAt17967() & FileName & StringTable.GetCachedString2867()
            Dim Print As String = StringTable.EmptyText()
            Dim i As Integer = 0
            Dim HeadInline As String = StringTable.CachedText1523()
            Dim StrSearchConnect As String = StringTable.EmptyText()
            Dim TableName As String = StringTable.EmptyText()

            ' Excel is started only in this mode. The opened template workbook is the one filled
            ' in and later saved under FileNameFullPath, not back to the template path.
            If RadioButtonTwo.Checked = True Then
                xlApp = New Excel.Application
                xlApp.Workbooks.Open(TemplateFileName)
                xlWorkBook = xlApp.Workbooks(1)
            End If

            ' The log is only ever appended to during the run, so deleting it first keeps just
            ' this run's entries. Its existence at the end is what triggers opening it.
            If My.Computer.FileSystem.FileExists(LogFileName) Then My.Computer.FileSystem.DeleteFile(LogFileName)

            Try
                ' In filtered mode, index 1, 2 and 3 each pick their own text, and any other
                ' index, including 0 or -1, falls to the fourth. Outside filtered mode the file
                ' combo text is used.
                Dim FilterValue As String = IIf(RadioButtonFilteredFieldAdv.Checked = True, IIf(ComboBoxFieldAdv.SelectedIndex = 1, StringTable.FilterFieldText1(), IIf(ComboBoxFieldAdv.SelectedIndex = 2, StringTable.FilterFieldText2(), IIf(ComboBoxFieldAdv.SelectedIndex = 3, StringTable.FilterFieldText3(), StringTable.FilterFieldText4()))), cbFileNameAdv.Text)

                If RadioButtonTwo.Checked = True Then
                    xlWorkSheet = xlWorkBook.Worksheets(StringTable.StringAt17968())
                    CallByName(xlWorkSheet.Cells(Ind, 3), StringTable.LazyString2007(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.FirstSettingKey))
                    ' The value is the run counter, a separator, and characters 3 and 4 of the
                    ' next counter value; for example, 1402 gives 1402, the separator, then 03.
                    CallByName(xlWorkSheet.Cells(Ind, 5), StringTable.LazyString2007(), CallType.Let, CStr(DataHelpers.RunCounter) & StringTable.CachedText1480() & Mid(CStr(DataHelpers.RunCounter + 1), 3, 2))
                    CallByName(xlWorkSheet.Cells(Ind + 1, 3), StringTable.LazyString2007(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.SecondSettingKey))
                    CallByName(xlWorkSheet.Cells(Ind + 1, 5), StringTable.LazyString2007(), CallType.Let, FilterValue)
                Else
                    ' This first write passes False and so replaces any existing file; the two
                    ' writes after it append.
                    My.Computer.FileSystem.WriteAllText(TextFileFullPath, StringTable.StringAt17969() & DataHelpers.SettingsStore(DataHelpers.FirstSettingKey) & StringTable.StringAt17970() & DataHelpers.RunCounter & StringTable.CachedText1480() & Mid(CStr(DataHelpers.RunCounter + 1), 3, 2) & StringTable.CachedText1528(), False)
                    My.Computer.FileSystem.WriteAllText(TextFileFullPath, StringTable.StringAt17971() & DataHelpers.SettingsStore(DataHelpers.SecondSettingKey) & StringTable.StringAt17972() & FilterValue & StringTable.CachedText1528() & StringTable.CachedText1528() & StringTable.CachedText1528(), True)
                    My.Computer.FileSystem.WriteAllText(TextFileFullPath, StringTable.StringAt17973(), True)
                End If

                TableName = StringTable.StringAt17974()
                StrSearchConnect = StringTable.StringAt17975() & TableName & StringTable.StringAt17901()

                ' The progress maximum is the sum of two counts read through ReadValue. Val turns
                ' non-numeric text into 0, so such a count only shortens the bar.
                My.Forms.BasePrg.ProGress.Maximum = CInt(Val(DataHelpers.ReadValue(DataHelpers.Db.connectionString, StringTable.TextEntry17548() & StrSearchConnect, True)))
                My.Forms.BasePrg.ProGress.Maximum += Val(DataHelpers.ReadValue(DataHelpers.Db.connectionString, StringTable.StringAt17739() & TableName, True))

                My.Forms.BasePrg.Start(StringTable.StringAt17976())
                ' First pass: records come in the order set by OrderByClause and are only
                ' collected here. Every row from this query therefore comes before any row from
                ' the second query.
                cmd = New OleDbCommand(StringTable.TextEntry17549() & StrSearchConnect & StringTable.OrderByClause(), DataHelpers.Db.connectionString)
                DR = cmd.ExecuteReader

                While DR.Read = True
                    Try
                        ' Records rejected by IsIncluded are not exported but still advance the
                        ' progress bar. An exception anywhere in a record skips the rest of it,
                        ' including the progress step.
                        If IsIncluded(CInt(DR(StringTable.StringAt7246()))) Then
                            Dim Row(12) As Object
                            ' When this column equals 2, key and name come straight from the
                            ' record and the type code from one column pair. Otherwise a second
                            ' pair of columns is used.
                            If DR(StringTable.GetStringSlot2364()) = 2 Then
                                Row(1) = DR(StringTable.StringAt7202()).ToString
                                Row(2) = DR(StringTable.NameColumn()).ToString
                                ' Type codes 4 and 8 get their own labels; code 8 also appends one
                                ' of two texts, depending on whether another column equals
                                ' VoucherTypeText. Any other code gets the default label.
                                Select Case DR(StringTable.GetStringSlot2365())
                                    Case 4
                                        Row(3) = StringTable.GetString4766()
                                    Case 8
                                        Row(3) = StringTable.GetCachedString2713() + IIf(DR(StringTable.GetStringSlot2367()) = StringTable.VoucherTypeText(), StringTable.StringAt17977(), StringTable.StringAt17978())
                                    Case Else
                                        Row(3) = StringTable.DefaultTypeText()
                                End Select
                                ' Row(4) marks where the row came from, with a different text for
                                ' each of the two branches here and for the second query.
                                Row(4) = StringTable.GetCachedString2915()
                            Else
                                ' The record's own key and name are used only when the count
                                ' column is above 0 and the name is not blank. Otherwise each is
                                ' looked up by the key column through DataConnection, one query
                                ' apiece.
                                If DR(StringTable.StringAt6533()) > 0 And DR(StringTable.StringAt6439()).ToString.Trim <> StringTable.EmptyText() Then
                                    Row(1) = DR(StringTable.LocalizedText7613())
                                    Row(2) = DR(StringTable.StringAt6439())
                                Else
                                    Row(1) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt17910() & DR(StringTable.CachedString784()), True)
                                    Row(2) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.LazyString1960() & DR(StringTable.CachedString784()), True)
                                End If
                                Select Case DR(StringTable.GetStringSlot2366())
                                    Case 4
                                        Row(3) = StringTable.GetString4766()
                                    Case 8
                                        Row(3) = StringTable.GetCachedString2713() + IIf(DR(StringTable.GetStringSlot2368()) = StringTable.VoucherTypeText(), StringTable.StringAt17977(), StringTable.StringAt17978())
                                    Case Else
                                        Row(3) = StringTable.DefaultTypeText()
                                End Select
                                Row(4) = StringTable.GetCachedString2914()
                            End If
                            ' A row with an empty key is still exported, but its identifying
                            ' columns are appended to the log.
                            If Row(1) = StringTable.EmptyText() Then My.Computer.FileSystem.WriteAllText(LogFileName, StringTable.StringAt17979() & DR(StringTable.GetStringSlot2395()).ToString & StringTable.StringAt17912() & DR(StringTable.CachedString732()) & StringTable.LogLineSuffix() & StringTable.CachedText1528(), True)
                            Row(5) = DR(StringTable.GetStringSlot2395()).ToString
                            Row(6) = FormatField(DR(StringTable.CachedString723()).ToString)
                            Try
                                ' Row(7) is the two base amounts plus each of the five numbered
                                ' amounts whose matching flag column is above 0, e.g. 100 + 20
                                ' with flag1 = 1, amount1 = 5 and flag2 = 0, amount2 = 7 gives
                                ' 125. If a read throws partway, Row(7) keeps the partial sum, or
                                ' Nothing if this first line fails, and the record is logged.
                                Row(7) = DR(StringTable.GetStringSlot2501()) + DR(StringTable.DecodedText3294())
                                For i = 1 To 5
                                    If DR(StringTable.GetStringSlot2491() & i) > 0 And DR(StringTable.AmountColumnPrefix() & i) <> 0 Then
                                        Row(7) += DR(StringTable.AmountColumnPrefix() & i)
                                    End If
                                Next
                            Catch ex As Exception
                                My.Computer.FileSystem.WriteAllText(LogFileName, DR(StringTable.GetStringSlot2395()).ToString & ": " & ex.Message & StringTable.CachedText1528(), True)
                            End Try
                            Row(9) = DR(StringTable.AmountColumn9())
                            Row(10) = DR(StringTable.AmountColumn10())
                            Row(11) = DR(StringTable.AmountColumn11())
                            Row(12) = DR(StringTable.GetStringSlot2476())
                            ' Row(8) comes from calling, through reflection, a public static Math
                            ' method named by the string table, with the sum of Row(9) to Row(12)
                            ' and 2 as arguments. If this throws, the whole record is skipped.
                            Row(8) = GetType(Math).InvokeMember(StringTable.StringAt7285(), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {Row(9) + Row(10) + Row(11) + Row(12), 2})
                            ArrList.Add(Row)
                        End If
                        ' Runs for every record read, whether included or not, as long as nothing
                        ' above threw for it.
                        My.Forms.BasePrg.Change()
                    Catch ex As Exception

                    End Try
                End While

                ' Closes the first command and reader before the second query reuses cmd and DR.
                DataHelpers.CloseReader(cmd, DR, Nothing)

                ' Second pass over the same table with a different condition suffix. Its rows
                ' always take key, name and type from the first column pair, and Row(4) gets a
                ' third marker text.
                StrSearchConnect = TableName & StringTable.StringAt17905()
                cmd = New OleDbCommand(StringTable.StringAt17740() & StrSearchConnect & StringTable.OrderByClause(), DataHelpers.Db.connectionString)
                DR = cmd.ExecuteReader

                While DR.Read = True
                    Try
                        If IsIncluded(CInt(DR(StringTable.StringAt7246()))) Then
                            Dim Row(12) As Object
                            Row(1) = DR(StringTable.StringAt7202()).ToString
                            Row(2) = DR(StringTable.NameColumn()).ToString
                            Select Case DR(StringTable.GetStringSlot2365())
                                Case 4
                                    Row(3) = StringTable.GetString4766()
                                Case 8
                                    Row(3) = StringTable.GetCachedString2713() + IIf(DR(StringTable.GetStringSlot2367()) = StringTable.VoucherTypeText(), StringTable.StringAt17977(), StringTable.StringAt17978())
                                Case Else
                                    Row(3) = StringTable.DefaultTypeText()
                            End Select
                            Row(4) = StringTable.GetCachedString2916()
                            If Row(1) = StringTable.EmptyText() Then My.Computer.FileSystem.WriteAllText(LogFileName, StringTable.StringAt17979() & DR(StringTable.GetStringSlot2395()).ToString & StringTable.StringAt17912() & DR(StringTable.CachedString732()) & StringTable.LogLineSuffix() & StringTable.CachedText1528(), True)
                            Row(5) = DR(StringTable.GetStringSlot2395()).ToString
                            Row(6) = FormatField(DR(StringTable.CachedString723()).ToString)
                            Try
                                ' Same summing rule as the first pass: a read that throws leaves a
                                ' partial or empty Row(7) and writes a log line.
                                Row(7) = DR(StringTable.GetStringSlot2501()) + DR(StringTable.DecodedText3294())
                                For i = 1 To 5
                                    If DR(StringTable.GetStringSlot2491() & i) > 0 And DR(StringTable.AmountColumnPrefix() & i) <> 0 Then
                                        Row(7) += DR(StringTable.AmountColumnPrefix() & i)
                                    End If
                                Next
                            Catch ex As Exception
                                My.Computer.FileSystem.WriteAllText(LogFileName, DR(StringTable.GetStringSlot2395()).ToString & ": " & ex.Message & StringTable.CachedText1528(), True)
                            End Try
                            Row(9) = DR(StringTable.AmountColumn9())
                            Row(10) = DR(StringTable.AmountColumn10())
                            Row(11) = DR(StringTable.AmountColumn11())
                            Row(12) = DR(StringTable.GetStringSlot2476())
                            Row(8) = GetType(Math).InvokeMember(StringTable.StringAt7285(), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {Row(9) + Row(10) + Row(11) + Row(12), 2})
                            ArrList.Add(Row)
                        End If
                        My.Forms.BasePrg.Change()
                    Catch ex As Exception

                    End Try
                End While

                ' Any exception in either query is swallowed by the handler below, so rows
                ' collected before it are still written.
                DataHelpers.CloseReader(cmd, DR, Nothing)
            Catch ex As Exception

            End Try

            ' Ends the reading phase of the progress form, which is then restarted over the
            ' collected row count.
            My.Forms.BasePrg.Close()
            ' Data starts at sheet row 6. In text mode Ind only counts written lines, starting
            ' from the same value.
            Ind = 6

            My.Forms.BasePrg.ProGress.Maximum = ArrList.Count
            My.Forms.BasePrg.Start(StringTable.StringAt17976())

            For i = 0 To ArrList.Count - 1

                ' Sheet cells 1 to 7 and 9 to 12 are filled, while cell 8 is left untouched.
                ' Amounts pass through FormatNumberValue with HeadInline and are trimmed.
                If RadioButtonTwo.Checked = True Then
                    CallByName(xlWorkSheet.Cells(Ind, 1), StringTable.LazyString2007(), CallType.Let, ArrList(i)(1))
                    CallByName(xlWorkSheet.Cells(Ind, 2), StringTable.LazyString2007(), CallType.Let, ArrList(i)(2))
                    CallByName(xlWorkSheet.Cells(Ind, 3), StringTable.LazyString2007(), CallType.Let, ArrList(i)(3))
                    CallByName(xlWorkSheet.Cells(Ind, 4), StringTable.LazyString2007(), CallType.Let, ArrList(i)(4))
                    CallByName(xlWorkSheet.Cells(Ind, 5), StringTable.LazyString2007(), CallType.Let, ArrList(i)(5))
                    CallByName(xlWorkSheet.Cells(Ind, 6), StringTable.LazyString2007(), CallType.Let, ArrList(i)(6))
                    CallByName(xlWorkSheet.Cells(Ind, 7), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ArrList(i)(7), HeadInline).Trim)
                    CallByName(xlWorkSheet.Cells(Ind, 9), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ArrList(i)(9), HeadInline).Trim)
                    CallByName(xlWorkSheet.Cells(Ind, 10), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ArrList(i)(10), HeadInline).Trim)
                    CallByName(xlWorkSheet.Cells(Ind, 11), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ArrList(i)(11), HeadInline).Trim)
                    CallByName(xlWorkSheet.Cells(Ind, 12), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ArrList(i)(12), HeadInline).Trim)
                Else
                    ' A text line is the twelve slots in order, including Row(8), joined by the
                    ' GetString1076 separator with none after the last. The line is then ended
                    ' with CachedText1528.
                    Print = ArrList(i)(1) & StringTable.GetString1076()
                    Print += ArrList(i)(2) & StringTable.GetString1076()
                    Print += ArrList(i)(3) & StringTable.GetString1076()
                    Print += ArrList(i)(4) & StringTable.GetString1076()
                    Print += ArrList(i)(5) & StringTable.GetString1076()
                    Print += ArrList(i)(6) & StringTable.GetString1076()
                    Print &= ReportHelpers.FormatNumberValue(ArrList(i)(7), HeadInline).Trim & StringTable.GetString1076()
                    Print &= ReportHelpers.FormatNumberValue(ArrList(i)(8), HeadInline).Trim & StringTable.GetString1076()
                    Print &= ReportHelpers.FormatNumberValue(ArrList(i)(9), HeadInline).Trim & StringTable.GetString1076()
                    Print &= ReportHelpers.FormatNumberValue(ArrList(i)(10), HeadInline).Trim & StringTable.GetString1076()
                    Print &= ReportHelpers.FormatNumberValue(ArrList(i)(11), HeadInline).Trim & StringTable.GetString1076()
                    Print &= ReportHelpers.FormatNumberValue(ArrList(i)(12), HeadInline).Trim
                    My.Computer.FileSystem.WriteAllText(TextFileFullPath, Print & StringTable.CachedText1528(), True)
                End If
                Ind += 1
                My.Forms.BasePrg.Change()
            Next
            My.Forms.BasePrg.Close()

            Try
                ' Ind still at 6 means no row was written. In RadioButtonOne mode the header-only
                ' text file is then deleted, so the existence check below hides the result panel.
                If Ind = 6 And RadioButtonOne.Checked = True Then
                    My.Computer.FileSystem.DeleteFile(TextFileFullPath)
                End If
            Catch ex As Exception

            End Try
            If RadioButtonTwo.Checked = True Then
                Try
                    ' An existing output is deleted first so that SaveAs does not meet an
                    ' overwrite question. A failure is only reported, and the workbook is still
                    ' closed below.
                    If My.Computer.FileSystem.FileExists(FileNameFullPath) Then
                        My.Computer.FileSystem.DeleteFile(FileNameFullPath)
                    End If
                    xlWorkSheet.SaveAs(FileNameFullPath)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try
                Try
                    xlWorkBook.Close()
                    xlApp.Quit()
                    ' Clearing xlApp keeps the Finally block from quitting Excel a second time.
                    xlApp = Nothing
                Catch ex As Exception

                End Try
            Else
                ' From here on FileNameFullPath names whichever output this mode produced.
                FileNameFullPath = TextFileFullPath
            End If

            ' The result panel is shown only if the output file exists, with its path and the
            ' current date and time.
            If My.Computer.FileSystem.FileExists(FileNameFullPath) Then
                Try
                    MsgBox(StringTable.StringAt17792(), MsgBoxStyle.Information)
                Catch ex As Exception

                End Try
                LabelFour.Text = FileNameFullPath
                LabelTwo.Text = StringTable.TextEntry17441() & Format(Now.Date, StringTable.CachedString721()) & StringTable.GetString1155() & Now.ToShortTimeString
                PanelOne.Visible = True
            Else
                PanelOne.Visible = False
            End If

            If My.Computer.FileSystem.FileExists(LogFileName) Then
                ' Opens the log with a shell command built from string-table text around its path;
                ' this happens only when at least one record was logged.
                Shell(StringTable.StringAt17720() & LogFileName & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        Finally
            ' xlApp is still set here only when an exception skipped the normal close. Alerts are
            ' turned off so that Quit does not wait on a save prompt for the unsaved workbook.
            If xlApp IsNot Nothing Then
                Try
                    xlApp.DisplayAlerts = False
                    xlApp.Quit()
                Catch ex As Exception

                End Try
            End If
        End Try

    End Sub

End Class
End Namespace
