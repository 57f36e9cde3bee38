' Fills an Excel template with report data and saves it as a workbook in the reports folder, named
' after the month chosen in MonthComboBox. ExportToExcel opens the template through Excel interop
' and writes header values into one sheet. Depending on the filter check boxes, it then fills one
' or both of two detail sheets from OleDb queries, starting at row 7 each time. For each main
' record that passes IsMonthInRange, the rows of a second query are grouped into per-item arrays
' whose amount slots are summed, and each group becomes one sheet row. A progress form is sized
' from a count query, advanced once per main record and closed after each pass, and the saved path
' and time are then shown in the view panel.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace Reports
    Partial Public Class ExportForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' FilterCheck9 runs both detail sections, FilterCheck10 only the first and FilterCheck11
        ''' only the second. With none checked, only the header sheet is filled before saving.
        ''' Errors inside the header block and inside each section are swallowed locally, so the
        ''' export goes on to the save step even when part of the data fails.
        ''' </summary>
        Private Sub ExportToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Declared before the outer Try so that its Catch can still quit the Excel instance
            ' started below.
            Dim xlApp As Excel.Application = Nothing
            Try
                Dim isValid As Boolean = True
                ' The file name is the reports folder, a fixed text, the month combo's text and
                ' the report extension joined together, so one file exists per month name and each
                ' export of the same month replaces it.
                Dim outputPath As String = DataHelpers.ReportsPath & StringTable.TextEntry17577 & MonthComboBox.Text & StringTable.ReportFileExtension
                Dim templatePath As String = DataHelpers.TemplatesPath & StringTable.TextEntry17578
                xlApp = New Excel.ApplicationClass
                Dim xlBook As Excel.Workbook = Nothing
                Dim xlSheet As Excel.Worksheet = Nothing
                ' Data rows on both detail sheets begin at row 7, above which the template holds
                ' its headings; each section resets this before writing.
                Dim rowIndex As Integer = 7
                Dim mainCmd As OleDbCommand = Nothing
                Dim mainReader As OleDbDataReader = Nothing
                Dim detailCmd As OleDbCommand = Nothing
                Dim detailReader As OleDbDataReader = Nothing
                ' Holds one Object array per distinct item of the current main record; it is
                ' replaced for every record, so groups never span records.
                Dim items As New ArrayList
                Dim idx As Integer = 0
                Dim numberFormat As String = StringTable.CachedText1523
                ' Excel is a fresh instance created just above, so the opened template is taken to
                ' be workbook 1.
                Call xlApp.Workbooks.Open(templatePath)
                xlBook = xlApp.Workbooks.Item(1)
                Try
                    xlSheet = xlBook.Worksheets.Item(StringTable.TextEntry17544)
                    xlSheet.Cells(5, 2) = DataHelpers.SettingsStore(DataHelpers.SettingNameIndex)
                    ' A stored type of 1 selects the first text; any other value selects the
                    ' alternative text.
                    xlSheet.Cells(5, 4) = IIf(DataHelpers.SettingsStore(DataHelpers.SettingTypeIndex) = 1, StringTable.GetString869, StringTable.AlternativeTypeText)
                    ' Writes a pair of consecutive run numbers, e.g. RunCounter 5 gives "5", the
                    ' separator text, then "6".
                    xlSheet.Cells(5, 6) = CStr(DataHelpers.RunCounter) & StringTable.CachedText1480 & CStr(DataHelpers.RunCounter + 1)
                    ' Combo indexes 1, 2 and 3 each map to their own text; index 0 or any other
                    ' index falls through to GetString883.
                    xlSheet.Cells(5, 8) = IIf(MonthComboBox.SelectedIndex = 1, StringTable.GetString884, IIf(MonthComboBox.SelectedIndex = 2, StringTable.GetString885, IIf(MonthComboBox.SelectedIndex = 3, StringTable.GetString886, StringTable.GetString883)))
                Catch : End Try
                If FilterCheck9.Checked = True Or FilterCheck10.Checked = True Then
                    Try
                        rowIndex = 7
                        _allRows = New ArrayList
                        _selectedRows = New ArrayList
                        xlSheet = xlBook.Worksheets.Item(StringTable.TextEntry17579)
                        ' The maximum comes from a scalar count query; Val turns a non-numeric
                        ' result into 0 before CInt.
                        My.Forms.ProgressForm.ProgressBar1.Maximum = CInt(Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.TextEntry17580, True)))
                        My.Forms.ProgressForm.ShowProgress(StringTable.TextEntry17581)
                        mainCmd = New OleDbCommand(StringTable.TextEntry17582, DataHelpers.Db.connectionString)
                        mainReader = mainCmd.ExecuteReader()
                        ' Each main record has its own Try, so a failing record is skipped after
                        ' its detail reader and command are released; in that case Advance is not
                        ' called for it.
                        While mainReader.Read()
                            Try
                                Dim itemName As String
                                If IsMonthInRange(CInt(mainReader(StringTable.StringAt7246))) Then
                                    items = New ArrayList
                                    ' The detail query is built by joining fixed SQL text, a
                                    ' BalanceTools choice value and the current record's key.
                                    detailCmd = New OleDbCommand(StringTable.StringAt7187 & BalanceTools.Choice91 & StringTable.StringAt7263 & mainReader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                                    detailReader = detailCmd.ExecuteReader()
                                    While detailReader.Read()
                                        ' Seven slots: 0 a looked-up key, 1 a detail column, 2 the
                                        ' display name, 3 and 4 running sums, 5 a type text, 6 a
                                        ' second looked-up value.
                                        Dim row As Object() = New Object(6) {}
                                        ' The grouping key here is a value looked up per detail
                                        ' row, so different items whose lookups return the same
                                        ' value merge into one group.
                                        row(0) = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.TextEntry17583 & detailReader(StringTable.ItemColumn), False)
                                        ' Linear search over the groups; when nothing matches, the
                                        ' loop ends with idx equal to items.Count, which the next
                                        ' test reads as "new group". E.g. with 2 groups and no
                                        ' match, idx is 2, the row is appended and idx stays 2.
                                        For idx = 0 To items.Count - 1
                                            If row(0) = items(idx)(0) Then
                                                row = items(idx)
                                                Exit For
                                            End If
                                        Next
                                        If idx = items.Count Then
                                            itemName = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2442 & detailReader(StringTable.ItemColumn), False))

                                            row(1) = detailReader(StringTable.CachedText6064)
                                            If itemName.IndexOf(StringTable.CachedText1480) > -1 Then
                                                ' IndexOf is 0-based and Mid is 1-based, so a
                                                ' separator found at position 3 makes Mid start at
                                                ' character 5, dropping everything up to the
                                                ' separator's first character plus one more.
                                                row(2) = Mid(itemName, itemName.IndexOf(StringTable.CachedText1480) + 2)
                                            Else
                                                row(2) = itemName
                                            End If

                                            row(5) = IIf(detailReader(StringTable.TextEntry17584) = 1, StringTable.TextEntry17585, StringTable.TextEntry17586)
                                            row(6) = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.TextEntry17587 & detailReader(StringTable.ItemColumn), False)

                                            items.Add(row)
                                            idx = items.Count - 1
                                        End If
                                        ' Both sums start as Nothing in a new row; late-bound
                                        ' addition treats Nothing as zero, so the first detail
                                        ' value becomes the starting total.
                                        items(idx)(3) = items(idx)(3) + detailReader(StringTable.GetString3955)
                                        items(idx)(4) = items(idx)(4) + detailReader(StringTable.CachedText6101)
                                    End While
                                    detailReader.Close()
                                    detailCmd.Dispose()
                                    ' One sheet row per group; the main record's fields are
                                    ' repeated on every group row.
                                    For idx = 0 To items.Count - 1
                                        xlSheet.Cells(rowIndex, 2) = mainReader(StringTable.GetStringSlot2642).ToString
                                        xlSheet.Cells(rowIndex, 3) = FormatDisplayText(mainReader(StringTable.GetStringSlot2417).ToString)
                                        Try
                                            ' Wrapped on its own so a missing or null column
                                            ' leaves cell 4 empty instead of dropping the whole
                                            ' record.
                                            xlSheet.Cells(rowIndex, 4) = IIf(mainReader(StringTable.TextEntry17588).ToString.Trim = StringTable.GetString1018, StringTable.GetCachedString2713, StringTable.TextEntry17589)
                                        Catch : End Try
                                        xlSheet.Cells(rowIndex, 5) = mainReader(StringTable.DetailColumn).ToString
                                        xlSheet.Cells(rowIndex, 6) = ToolModule.SetDateInShowFormat(mainReader(StringTable.CachedString723).ToString).Replace(StringTable.GetString1125, StringTable.CachedText1480)
                                        xlSheet.Cells(rowIndex, 7) = items(idx)(5)
                                        xlSheet.Cells(rowIndex, 8) = items(idx)(1)
                                        xlSheet.Cells(rowIndex, 9) = items(idx)(2)
                                        xlSheet.Cells(rowIndex, 10) = ReportHelpers.FormatNumberValue(items(idx)(3), numberFormat).Trim
                                        xlSheet.Cells(rowIndex, 11) = ReportHelpers.FormatNumberValue(items(idx)(4), numberFormat).Trim
                                        Try
                                            ' A flag of 1 puts the full key value in column 12 and
                                            ' zeros in 13 and 14; any other value splits it in
                                            ' half, e.g. 10 gives 0, 5 and 5.
                                            If Val(mainReader(StringTable.CachedText1315).ToString) = 1 Then
                                                xlSheet.Cells(rowIndex, 12) = ReportHelpers.FormatNumberValue(items(idx)(0), StringTable.GetText16357).Trim
                                                xlSheet.Cells(rowIndex, 13) = 0
                                                xlSheet.Cells(rowIndex, 14) = 0
                                            Else
                                                xlSheet.Cells(rowIndex, 12) = 0
                                                xlSheet.Cells(rowIndex, 13) = ReportHelpers.FormatNumberValue(items(idx)(0) / 2, StringTable.GetText16357).Trim
                                                xlSheet.Cells(rowIndex, 14) = ReportHelpers.FormatNumberValue(items(idx)(0) / 2, StringTable.GetText16357).Trim
                                            End If
                                        Catch : End Try
                                        xlSheet.Cells(rowIndex, 15) = ReportHelpers.FormatNumberValue(items(idx)(6), numberFormat).Trim
                                        xlSheet.Cells(rowIndex, 16) = StringTable.TextEntry17590
                                        rowIndex = rowIndex + 1
                                    Next
                                End If
                                ' Counted for every main record read, including those outside the
                                ' month range, so the bar can reach the maximum set from the count
                                ' query.
                                My.Forms.ProgressForm.Advance()
                            Catch
                                ' The reader may already be closed from an earlier record, so it
                                ' is closed only when still open.
                                If detailReader IsNot Nothing AndAlso Not detailReader.IsClosed Then detailReader.Close()
                                If detailCmd IsNot Nothing Then detailCmd.Dispose()
                            End Try
                        End While
                        ' Normal end of the first pass; the progress form is closed here and shown
                        ' again by the second pass if that pass runs.
                        mainReader.Close()
                        mainCmd.Dispose()
                        My.Forms.ProgressForm.Close()
                    Catch
                        ' Clean-up when the query itself fails, e.g. when opening the main reader
                        ' throws.
                        If mainReader IsNot Nothing AndAlso Not mainReader.IsClosed Then mainReader.Close()
                        If mainCmd IsNot Nothing Then mainCmd.Dispose()
                        My.Forms.ProgressForm.Close()
                    End Try
                End If
                If FilterCheck9.Checked = True Or FilterCheck11.Checked = True Then
                    Try
                        rowIndex = 7
                        _allRows = New ArrayList
                        _selectedRows = New ArrayList
                        xlSheet = xlBook.Worksheets.Item(StringTable.TextEntry17591)
                        My.Forms.ProgressForm.ProgressBar1.Maximum = CInt(Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.TextEntry17592, True)))
                        My.Forms.ProgressForm.ShowProgress(StringTable.TextEntry17593)
                        mainCmd = New OleDbCommand(StringTable.TextEntry17594, DataHelpers.Db.connectionString)
                        mainReader = mainCmd.ExecuteReader()
                        While mainReader.Read()
                            Try
                                Dim status As Integer
                                If IsMonthInRange(CInt(mainReader(StringTable.StringAt7246))) Then
                                    ' Only records whose looked-up status equals
                                    ' BalanceTools.Choice47 are exported; others are still counted
                                    ' in the progress bar.
                                    status = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948 & mainReader(StringTable.StringAt6489), True))
                                    If status = BalanceTools.Choice47 Then
                                        items = New ArrayList
                                        detailCmd = New OleDbCommand(StringTable.StringAt7187 & BalanceTools.Choice80 & StringTable.StringAt7263 & mainReader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                                        detailReader = detailCmd.ExecuteReader()
                                        While detailReader.Read()
                                            ' Five slots: 0 the raw item id, which is also the
                                            ' grouping key here, 1 a detail column, 2 the display
                                            ' name, and 3 and 4 running sums.
                                            Dim row As Object() = New Object(4) {}
                                            For idx = 0 To items.Count - 1
                                                If detailReader(StringTable.ItemColumn) = items(idx)(0) Then
                                                    row = items(idx)
                                                    Exit For
                                                End If
                                            Next
                                            If idx = items.Count Then
                                                Dim itemName As String
                                                itemName = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2442 & detailReader(StringTable.ItemColumn), False))

                                                row(0) = detailReader(StringTable.ItemColumn)
                                                row(1) = detailReader(StringTable.CachedText6064)
                                                If itemName.IndexOf(StringTable.CachedText1480) > -1 Then
                                                    row(2) = Mid(itemName, itemName.IndexOf(StringTable.CachedText1480) + 2)
                                                Else
                                                    row(2) = itemName
                                                End If

                                                items.Add(row)
                                                idx = items.Count - 1
                                            End If
                                            items(idx)(3) = items(idx)(3) + detailReader(StringTable.GetString3955)
                                            ' With QuarterRadio checked and a nonzero value in the
                                            ' first column, that column is summed; otherwise the
                                            ' second column is. IIf evaluates both columns, so
                                            ' both must be readable.
                                            items(idx)(4) = items(idx)(4) + IIf(QuarterRadio.Checked And detailReader(StringTable.GetCachedString7830) <> 0, detailReader(StringTable.GetCachedString7830), detailReader(StringTable.GetStringSlot2460))
                                        End While
                                        detailReader.Close()
                                        detailCmd.Dispose()
                                        For idx = 0 To items.Count - 1
                                            xlSheet.Cells(rowIndex, 2) = mainReader(StringTable.GetStringSlot2642).ToString
                                            xlSheet.Cells(rowIndex, 3) = FormatDisplayText(mainReader(StringTable.GetStringSlot2417).ToString)
                                            xlSheet.Cells(rowIndex, 4) = mainReader(StringTable.LocalizedText7666).ToString
                                            xlSheet.Cells(rowIndex, 5) = ToolModule.SetDateInShowFormat(mainReader(StringTable.LocalizedText7667).ToString).Replace(StringTable.GetString1125, StringTable.CachedText1480)
                                            xlSheet.Cells(rowIndex, 6) = mainReader(StringTable.TextEntry17595).ToString
                                            ' A type of 1 fills columns 7 to 10 and a type of 2
                                            ' fills columns 11 and 12; any other type leaves all
                                            ' six empty.
                                            If mainReader(StringTable.LocalizedText7660) = 1 Then
                                                xlSheet.Cells(rowIndex, 7) = mainReader(StringTable.LocalizedText7661)
                                                xlSheet.Cells(rowIndex, 8) = ToolModule.SetDateInShowFormat(mainReader(StringTable.LocalizedText7662).ToString).Replace(StringTable.GetString1125, StringTable.CachedText1480)
                                                xlSheet.Cells(rowIndex, 9) = mainReader(StringTable.LocalizedText7663)
                                                xlSheet.Cells(rowIndex, 10) = FormatDisplayText(mainReader(StringTable.LocalizedText7664))
                                            ElseIf mainReader(StringTable.LocalizedText7660) = 2 Then
                                                xlSheet.Cells(rowIndex, 11) = mainReader(StringTable.LocalizedText7661)
                                                xlSheet.Cells(rowIndex, 12) = ToolModule.SetDateInShowFormat(mainReader(StringTable.LocalizedText7662).ToString).Replace(StringTable.GetString1125, StringTable.CachedText1480)
                                            End If
                                            xlSheet.Cells(rowIndex, 13) = items(idx)(1)
                                            xlSheet.Cells(rowIndex, 14) = items(idx)(2)
                                            xlSheet.Cells(rowIndex, 15) = ReportHelpers.FormatNumberValue(items(idx)(3), numberFormat).Trim
                                            xlSheet.Cells(rowIndex, 16) = ReportHelpers.FormatNumberValue(items(idx)(4), numberFormat).Trim
                                            xlSheet.Cells(rowIndex, 17) = StringTable.TextEntry17590
                                            rowIndex = rowIndex + 1
                                        Next
                                    End If
                                End If
                                My.Forms.ProgressForm.Advance()
                            Catch
                                If detailReader IsNot Nothing AndAlso Not detailReader.IsClosed Then detailReader.Close()
                                If detailCmd IsNot Nothing Then detailCmd.Dispose()
                            End Try
                        End While
                        mainReader.Close()
                        mainCmd.Dispose()
                        My.Forms.ProgressForm.Close()
                    Catch
                        If mainReader IsNot Nothing AndAlso Not mainReader.IsClosed Then mainReader.Close()
                        If mainCmd IsNot Nothing Then mainCmd.Dispose()
                        My.Forms.ProgressForm.Close()
                    End Try
                End If

                Try
                    ' Removing an existing file first means SaveAs writes to a free path.
                    If My.Computer.FileSystem.FileExists(outputPath) Then My.Computer.FileSystem.DeleteFile(outputPath)
                    ' xlSheet is the last sheet assigned, but Worksheet.SaveAs writes the whole
                    ' workbook. If no sheet was ever assigned, the call throws and the message box
                    ' reports it.
                    xlSheet.SaveAs(outputPath)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
                Try
                    ' Closing and quitting get their own Try so a failure here does not stop the
                    ' result from being shown.
                    xlBook.Close()
                    xlApp.Quit()
                Catch : End Try
                ' The labels are updated only when the file was actually written; the panel is
                ' made visible in both cases.
                If My.Computer.FileSystem.FileExists(outputPath) Then
                    DateLabel.Text = outputPath
                    ' The label text is a fixed prefix, today's date in a cached format, a joining
                    ' text and the short current time.
                    FileDateLabel.Text = StringTable.TextEntry17441 & Format(Now.Date, StringTable.CachedString721) & StringTable.GetString1155 & Now.ToShortTimeString
                    ViewPanel.Visible = True
                Else
                    ViewPanel.Visible = True
                End If
            Catch ex As Exception
                ' Any error not caught by the inner blocks ends up here; Excel is quit so the
                ' interop instance does not stay running.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                Try
                    If xlApp IsNot Nothing Then xlApp.Quit()
                Catch
                End Try
            End Try
        End Sub
    End Class
End Namespace
