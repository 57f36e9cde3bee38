' Builds a report workbook from the Excel template in the template folder, fills it from the rows
' already loaded into _loadedRecords, and returns the path of the saved copy. BuildExcelReport
' does all of the work. It opens the template through Excel interop and writes a period header in
' row 1. For each record whose field 2 or field 3 is nonzero, it writes a heading row, a summary
' row and a spacer row. When includeDetails is set, it also writes detail rows, read through OleDb
' after calling BuildReport for that group. A second pass borders the used grid, adds a totals
' row, saves a copy to the output folder, exports a PDF and quits Excel in the Finally block.
' ReportProgress is shown and stepped during both passes, and a currentPeriod of 2021 or later
' adds two detail columns and widens the merged and styled ranges.
Imports App.Forms
Imports Localization
Imports myGTOOL

Namespace App
Partial Public Class ReportForm2
    Inherits Form

    ''' <summary>
    ''' Returns outputPath, the file written by SaveCopyAs; the template workbook itself is closed
    ''' without saving. includeDetails switches between summary-only output and output that adds
    ''' per-group detail rows from the DetailQuery command. Most steps sit in their own empty Catch,
    ''' so a failing cell write or format call is skipped and the build goes on.
    ''' </summary>
    Private Function BuildExcelReport(Optional ByVal includeDetails As Boolean = False) As String
        Dim templateName As String = StringTable.EmptyText()
        Dim spareText As String = StringTable.EmptyText()
        Dim excelApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim excelWorkbooks As Microsoft.Office.Interop.Excel.Workbooks = Nothing
        Dim reportSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim reportWorkbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim outputPath As String = StringTable.EmptyText()
        Dim spareCount As Integer = 0
        Dim spareText2 As String = StringTable.EmptyText()
        Dim spareText3 As String = StringTable.EmptyText()

        Try
            ' A missing template only raises a message box. Execution still falls through to the
            ' Open below, whose own failure is reported separately with Err.Description.
            outputPath = DataHelpers.OutputFolder & StringTable.GetString5729()
            templateName = StringTable.TemplateFileName()
            If Not Forms2.FileHelper.FileSystem.FileExists(DataHelpers.TemplateFolder & StringTable.GetString1043() & templateName) Then
                MsgBox(StringTable.MissingFileMessage() & DataHelpers.TemplateFolder & StringTable.GetString1043() & templateName, MsgBoxStyle.Information)
            End If
        Catch ex As Exception

        End Try

        ' This outer Try has a Finally that turns DisplayAlerts off and quits Excel on every exit.
        ' That includes exceptions from the unguarded calls below, such as the first header write
        ' and SaveCopyAs.
        Try
        Try
            ' If Open fails, reportWorkbook stays Nothing. The sheet lookups below then fail
            ' inside their own Try, which leaves reportSheet Nothing.
            excelApp = New Microsoft.Office.Interop.Excel.ApplicationClass
            excelWorkbooks = excelApp.Workbooks
            reportWorkbook = excelWorkbooks.Open(DataHelpers.TemplateFolder & StringTable.GetString1043() & templateName)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

        ' Eleven column identifiers. The same StringTable entries name the first (CachedText1436)
        ' and last (ColumnName11) columns of the styled ranges, and the six columns that receive
        ' totals.
        Dim columnNames() As String = {StringTable.CachedText1436(), StringTable.ColumnName2(), StringTable.CachedString700(), StringTable.LazyString2010(), StringTable.CachedText1434(), StringTable.CachedText1208(), StringTable.ColumnName7(), StringTable.ColumnName8(), StringTable.GetString3807(), StringTable.ColumnName10(), StringTable.ColumnName11()}
        Dim firstPass As Boolean = True

        Try
            ' Late-bound call that sets the property named by SheetPropertyName to False on the
            ' sheet named by FirstSheetName. Turning CheckCompatibility off keeps Excel's
            ' compatibility checker from running automatically when the workbook is saved.
            CallByName(reportWorkbook.Worksheets(StringTable.FirstSheetName()), StringTable.SheetPropertyName(), CallType.Let, False)
            reportSheet = reportWorkbook.Worksheets(StringTable.ReportSheetName())
            reportWorkbook.CheckCompatibility = False
        Catch ex As Exception

        End Try

        Dim spareCount2 As Integer = 0

        Dim records As ArrayList = _loadedRecords
        Dim rowValues As New ArrayList

        ' Starts at 3 because the loop increments before writing, so the first heading lands in
        ' row 4, the same row the border pass starts from.
        Dim rowIndex As Integer = 3
        Dim columnIndex As Integer = 1
        Dim columnLetter As String = StringTable.EmptyText()
        Dim detailColumn As Integer = 1
        Dim detailLetter As String = StringTable.EmptyText()
        Dim detailCount As Integer = 0
        columnIndex = 1
        Dim periodText As String = StringTable.EmptyText()

        ' Either of two accepted spellings, compared case-insensitively, is normalized to the form
        ' returned by GetString4017; any other selector text goes into the header as typed.
        If PeriodSelector.Text.ToUpper = StringTable.GetString4017().ToUpper Or PeriodSelector.Text.ToUpper = StringTable.AlternatePeriodText().ToUpper Then
            periodText = StringTable.GetString4017()
        Else
            periodText = PeriodSelector.Text
        End If

        ' This header write is outside any Try, so if the template did not open and reportSheet is
        ' Nothing, the exception leaves the method through the Finally.
        CallByName(reportSheet.Cells(1, StringTable.CachedText1436()), StringTable.GetCachedString2987(), CallType.Let, StringTable.HeaderPrefix() & periodText)

        Try
            ' Appends a year range to the header cell: currentPeriod, then the last two digits of
            ' the following year, taken with Mid from position 3. For currentPeriod 2021 the next
            ' year is 2022, and Mid gives 22.
            CallByName(reportSheet.Cells(1, StringTable.CachedText1436()), StringTable.GetCachedString2987(), CallType.Let, CallByName(reportSheet.Cells(1, StringTable.CachedText1436()), StringTable.GetCachedString2987(), CallType.Get) + (StringTable.HeaderYearPrefix() & DataHelpers.currentPeriod.ToString & StringTable.CachedText1480() & Mid(DataHelpers.currentPeriod + 1, 3, 2) & StringTable.GetStringSlot2359()))
        Catch ex As Exception

        End Try


        Try
            ' Maximum equals the record count because the loop below steps once per record,
            ' including records it then skips.
            ReportProgress.Visible = True
            ReportProgress.Step = 1
            ReportProgress.Maximum = records.Count
            ReportProgress.BringToFront()
            ReportProgress.Value = 0
        Catch ex As Exception

        End Try

        For i As Integer = 0 To records.Count - 1

            Try
                ReportProgress.PerformStep()
                ReportProgress.Update()
            Catch ex As Exception

            End Try

            ' Records whose fields 2 and 3 are both zero produce no rows. The columnIndex reset at
            ' the end of the loop is skipped too, which has no effect because columnIndex is still
            ' 1 at this point.
            If (records(i)(2) = 0) And (records(i)(3) = 0) Then
                Continue For
            End If

            ' Each kept record writes a heading row, a summary row and a spacer row. For the first
            ' kept record, rowIndex goes from 3 to 4 for the heading, 5 for the summary and 6 for
            ' the spacer, so without details the next heading lands in row 7.
            rowIndex = rowIndex + 1

            Try
                columnLetter = AppUtils.GetColumnLetter(columnIndex)
                ' The heading is field 12 plus GroupSuffix, placed in column 1. VB's RGB puts red
                ' in the low byte, which is the byte order Excel's Color property reads.
                CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, records(i)(12) & StringTable.GroupSuffix())
                reportSheet.Range(columnLetter & rowIndex, columnLetter & rowIndex).Interior.Color = RGB(250, 253, 209)
                reportSheet.Range(columnLetter & rowIndex, columnLetter & rowIndex).Font.Color = RGB(228, 109, 10)
                ' With currentPeriod 2021 or later and details on, the heading is merged out to
                ' GetText3650 to cover the two extra detail columns written below; otherwise it
                ' spans only to ColumnName11.
                If DataHelpers.currentPeriod >= 2021 And includeDetails Then
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.GetText3650() & rowIndex).Font.Bold = True
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.GetText3650() & rowIndex).Font.Size = StringTable.GroupFontSize()
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.GetText3650() & rowIndex).Merge()
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.GetText3650() & rowIndex).RowHeight = StringTable.GroupRowHeight()
                Else
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).Font.Bold = True
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).Font.Size = StringTable.GroupFontSize()
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).Merge()
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).RowHeight = StringTable.GroupRowHeight()
                End If

            Catch ex As Exception

            End Try
            rowIndex = rowIndex + 1

            detailColumn = 1
            detailLetter = StringTable.EmptyText()
            Dim detailIndex As Integer = 0

            Try
                ' The summary row holds SummaryRowLabel in column 1, field 13 in column 2 and
                ' field 1 in column 3, then fields 2 to 7 in columns 6 to 11, leaving columns 4
                ' and 5 empty. columnIndex ends at 12 and is reset to 1 at the end of the loop.
                columnLetter = AppUtils.GetColumnLetter(columnIndex)
                CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, StringTable.SummaryRowLabel())

                columnIndex = columnIndex + 1
                columnLetter = AppUtils.GetColumnLetter(columnIndex)
                CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.CellValueProperty(), CallType.Let, records(i)(13))

                columnIndex = columnIndex + 1
                columnLetter = AppUtils.GetColumnLetter(columnIndex)
                CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.CellValueProperty(), CallType.Let, records(i)(1))

                columnIndex = columnIndex + 3
                columnLetter = AppUtils.GetColumnLetter(columnIndex)
                CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.CellValueProperty(), CallType.Let, records(i)(2))

                columnIndex = columnIndex + 1
                columnLetter = AppUtils.GetColumnLetter(columnIndex)
                CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.CellValueProperty(), CallType.Let, records(i)(3))

                columnIndex = columnIndex + 1
                columnLetter = AppUtils.GetColumnLetter(columnIndex)
                CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.CellValueProperty(), CallType.Let, records(i)(4))

                columnIndex = columnIndex + 1
                columnLetter = AppUtils.GetColumnLetter(columnIndex)
                CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.CellValueProperty(), CallType.Let, records(i)(5))

                columnIndex = columnIndex + 1
                columnLetter = AppUtils.GetColumnLetter(columnIndex)
                CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.CellValueProperty(), CallType.Let, records(i)(6))

                columnIndex = columnIndex + 1
                columnLetter = AppUtils.GetColumnLetter(columnIndex)
                CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.CellValueProperty(), CallType.Let, records(i)(7))

                columnIndex = columnIndex + 1
                Try
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).Interior.Color = RGB(232, 254, 251)
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).Font.Color = Color.Black
                Catch ex As Exception

                End Try

                ' Moves to the spacer row. If any write above throws, this step is skipped, and
                ' the formatting below is applied to the summary row instead.
                rowIndex = rowIndex + 1

            Catch ex As Exception

            End Try

            Try
                ' The spacer row gets SummaryRowHeight and is merged across the row unless
                ' UseUnitFilter is True.
                reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).RowHeight = StringTable.SummaryRowHeight()

                If Not UseUnitFilter = True Then
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).Merge()
                End If
            Catch ex As Exception

            End Try

            ' These column settings sit inside the record loop, so they repeat for every kept
            ' record with the same effect. Summary-only output sets the property named by
            ' ColumnFitProperty to True on two columns, and on two more from 2021 onward; detail
            ' output sets it to False on the first two.
            If includeDetails = False Then

                Try
                    CallByName(reportSheet.Columns(StringTable.LazyString2010()), StringTable.ColumnFitProperty(), CallType.Let, True)
                    CallByName(reportSheet.Columns(StringTable.CachedText1434()), StringTable.ColumnFitProperty(), CallType.Let, True)
                Catch ex As Exception

                End Try

                Try
                    If DataHelpers.currentPeriod >= 2021 Then
                        CallByName(reportSheet.Columns(StringTable.CachedText1209()), StringTable.ColumnFitProperty(), CallType.Let, True)
                        CallByName(reportSheet.Columns(StringTable.GetText3650()), StringTable.ColumnFitProperty(), CallType.Let, True)
                    End If
                Catch ex As Exception

                End Try

            Else
                Try
                    CallByName(reportSheet.Columns(StringTable.LazyString2010()), StringTable.ColumnFitProperty(), CallType.Let, False)
                    CallByName(reportSheet.Columns(StringTable.CachedText1434()), StringTable.ColumnFitProperty(), CallType.Let, False)
                Catch ex As Exception

                End Try
                ' Steps past the spacer, so detail rows start two rows below the summary row.
                rowIndex = rowIndex + 1

                Try
                    ' DetailQuery is fetched without any argument taken from the record.
                    ' BuildReport, called first with the group's field 12 value, is therefore the
                    ' only per-group input on this path.
                    BuildReport(_filterText, Subcategory, 0, records(i)(12), Nothing, StringTable.EmptyText())

                    Try
                        ' _command and _dbReader are class fields and are replaced for each group.
                        ' Each reader row becomes one sheet row: two fields as text from column 4,
                        ' six fields through Val, which parses the leading numeric part, and, from
                        ' 2021 onward, two trimmed text fields in columns 12 and 13.
                        _command = New OleDb.OleDbCommand(StringTable.DetailQuery(), DataHelpers.ConnectionHolder2.connectionString)
                        _dbReader = _command.ExecuteReader()
                        While _dbReader.Read()
                            ' Reset for every reader row, so each detail row starts in column 4.
                            columnIndex = 4
                            columnLetter = AppUtils.GetColumnLetter(columnIndex)
                            CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, _dbReader(StringTable.DetailField1()).ToString)
                            columnIndex = columnIndex + 1
                            columnLetter = AppUtils.GetColumnLetter(columnIndex)
                            CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, _dbReader(StringTable.DetailField2()).ToString)

                            columnIndex = columnIndex + 1
                            columnLetter = AppUtils.GetColumnLetter(columnIndex)
                            CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField3())))

                            columnIndex = columnIndex + 1
                            columnLetter = AppUtils.GetColumnLetter(columnIndex)
                            CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField4())))

                            columnIndex = columnIndex + 1
                            columnLetter = AppUtils.GetColumnLetter(columnIndex)
                            CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField5())))

                            columnIndex = columnIndex + 1
                            columnLetter = AppUtils.GetColumnLetter(columnIndex)
                            CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField6())))

                            columnIndex = columnIndex + 1
                            columnLetter = AppUtils.GetColumnLetter(columnIndex)
                            CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField7())))

                            columnIndex = columnIndex + 1
                            columnLetter = AppUtils.GetColumnLetter(columnIndex)
                            CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField8())))

                            Try
                                ' From 2021 onward the green detail font spans to GetText3650 to
                                ' include the two extra columns; earlier periods stop at
                                ' ColumnName11.
                                If DataHelpers.currentPeriod >= 2021 Then

                                    columnIndex = columnIndex + 1
                                    columnLetter = AppUtils.GetColumnLetter(columnIndex)
                                    CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, _dbReader(StringTable.DetailField9()).ToString.Trim)

                                    columnIndex = columnIndex + 1
                                    columnLetter = AppUtils.GetColumnLetter(columnIndex)
                                    CallByName(reportSheet.Cells(rowIndex, columnLetter), StringTable.GetCachedString2987(), CallType.Let, _dbReader(StringTable.DetailField10()).ToString.Trim)

                                    Try

                                        reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.GetText3650() & rowIndex).Font.Color = RGB(79, 98, 40)

                                    Catch ex As Exception

                                    End Try

                                Else
                                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).Font.Color = RGB(79, 98, 40)
                                End If
                            Catch ex As Exception

                            End Try


                            rowIndex = rowIndex + 1

                        End While
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try

            End If

            ' Resets the column cursor so the next group's heading and summary start in column 1
            ' again.
            columnIndex = 1
            columnLetter = StringTable.EmptyText()
            rowValues.Clear()
        Next

        '----Adding border to cells -----
        Dim borderColumn As Integer = 0
        Dim borderCount As Integer = 0
        Dim borderLetter As String = StringTable.EmptyText()
        ' Borders every cell from row 4 through the final rowIndex across 13 columns. The Do loop
        ' runs for columns 1 to 13 because its test comes after the body.
        For i As Integer = 4 To rowIndex
            borderColumn = 1
            Do
                Try
                    borderLetter = AppUtils.GetColumnLetter(borderColumn)
                    reportSheet.Range(borderLetter & i, borderLetter & i).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).Color = RGB(191, 191, 191)
                    reportSheet.Range(borderLetter & i, borderLetter & i).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).Color = RGB(191, 191, 191)
                    reportSheet.Range(borderLetter & i, borderLetter & i).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).Color = RGB(191, 191, 191)
                    reportSheet.Range(borderLetter & i, borderLetter & i).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).Color = RGB(191, 191, 191)

                Catch ex As Exception

                End Try

                borderColumn = borderColumn + 1
            Loop Until borderColumn > 13

        Next

        ' The totals row goes one below the last bordered row.
        rowIndex = rowIndex + 1

        Try
            ReportProgress.Value = 0
            ReportProgress.Visible = True
            ReportProgress.Step = 1
            ' Maximum is one less than the record count, so the ProgressBar clamps the final step
            ' at Maximum. With no records, setting it to -1 throws, and the empty Catch skips the
            ' rest of this setup.
            ReportProgress.Maximum = records.Count - 1
            ReportProgress.BringToFront()
        Catch ex As Exception

        End Try

        Try
            ' Sums fields 2 to 7 of every record into six named columns of the totals row,
            ' including records the first loop skipped, whose fields 4 to 7 still count. Each step
            ' reads the cell back, adds the value passed through NumTool.GetRoundedVal with 2 and
            ' RoundType.Normal, and writes the result. The first read returns an empty cell, which
            ' late-bound addition treats as zero.
            For i As Integer = 0 To records.Count - 1

                Try
                    ReportProgress.PerformStep()
                    ReportProgress.Update()
                Catch ex As Exception

                End Try
                CallByName(reportSheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, CallByName(reportSheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Get) + NumTool.GetRoundedVal(records(i)(2), 2, NumTool.RoundType.Normal))
                CallByName(reportSheet.Cells(rowIndex, StringTable.ColumnName7()), StringTable.CellValueProperty(), CallType.Let, CallByName(reportSheet.Cells(rowIndex, StringTable.ColumnName7()), StringTable.CellValueProperty(), CallType.Get) + NumTool.GetRoundedVal(records(i)(3), 2, NumTool.RoundType.Normal))
                CallByName(reportSheet.Cells(rowIndex, StringTable.ColumnName8()), StringTable.CellValueProperty(), CallType.Let, CallByName(reportSheet.Cells(rowIndex, StringTable.ColumnName8()), StringTable.CellValueProperty(), CallType.Get) + NumTool.GetRoundedVal(records(i)(4), 2, NumTool.RoundType.Normal))
                CallByName(reportSheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Let, CallByName(reportSheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Get) + NumTool.GetRoundedVal(records(i)(5), 2, NumTool.RoundType.Normal))
                CallByName(reportSheet.Cells(rowIndex, StringTable.ColumnName10()), StringTable.CellValueProperty(), CallType.Let, CallByName(reportSheet.Cells(rowIndex, StringTable.ColumnName10()), StringTable.CellValueProperty(), CallType.Get) + NumTool.GetRoundedVal(records(i)(6), 2, NumTool.RoundType.Normal))
                CallByName(reportSheet.Cells(rowIndex, StringTable.ColumnName11()), StringTable.CellValueProperty(), CallType.Let, CallByName(reportSheet.Cells(rowIndex, StringTable.ColumnName11()), StringTable.CellValueProperty(), CallType.Get) + NumTool.GetRoundedVal(records(i)(7), 2, NumTool.RoundType.Normal))

            Next

            ' Gives the totals row the same 13-column gray border as the rows above.
            Try
                borderColumn = 1
                Do
                    Try
                        borderLetter = AppUtils.GetColumnLetter(borderColumn)
                        reportSheet.Range(borderLetter & rowIndex, borderLetter & rowIndex).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).Color = RGB(191, 191, 191)
                        reportSheet.Range(borderLetter & rowIndex, borderLetter & rowIndex).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).Color = RGB(191, 191, 191)
                        reportSheet.Range(borderLetter & rowIndex, borderLetter & rowIndex).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).Color = RGB(191, 191, 191)
                        reportSheet.Range(borderLetter & rowIndex, borderLetter & rowIndex).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).Color = RGB(191, 191, 191)
                    Catch ex As Exception

                    End Try

                    borderColumn = borderColumn + 1
                Loop Until borderColumn > 13

                ' Totals styling follows the heading rule: from 2021 onward with details it spans
                ' to GetText3650, otherwise to ColumnName11. TotalCaption goes into the merged
                ' cells from LazyString2010 to CachedText1434.
                If DataHelpers.currentPeriod >= 2021 And includeDetails Then
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.GetText3650() & rowIndex).Font.Color = Color.DarkBlue
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.GetText3650() & rowIndex).Interior.Color = Color.LightBlue
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.GetText3650() & rowIndex).Font.Size = StringTable.TotalFontSize()

                    reportSheet.Range(StringTable.LazyString2010() & rowIndex, StringTable.CachedText1434() & rowIndex).Merge()
                    reportSheet.Range(StringTable.LazyString2010() & rowIndex, StringTable.CachedText1434() & rowIndex).Value = StringTable.TotalCaption()
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.GetText3650() & rowIndex).RowHeight = StringTable.GroupRowHeight()
                Else
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).Font.Color = Color.DarkBlue
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).Interior.Color = Color.LightBlue
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).Font.Size = StringTable.TotalFontSize()

                    reportSheet.Range(StringTable.LazyString2010() & rowIndex, StringTable.CachedText1434() & rowIndex).Merge()
                    reportSheet.Range(StringTable.LazyString2010() & rowIndex, StringTable.CachedText1434() & rowIndex).Value = StringTable.TotalCaption()
                    reportSheet.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnName11() & rowIndex).RowHeight = StringTable.GroupRowHeight()
                End If

            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

        Try
            ReportProgress.Value = 0
            ReportProgress.Visible = False
        Catch ex As Exception

        End Try
        ' SaveCopyAs writes outputPath while the open workbook keeps its template path, so the
        ' later Close(False) leaves the template unchanged. The call is outside any Try, so a save
        ' failure reaches the caller after the Finally quits Excel.
        reportWorkbook.SaveCopyAs(outputPath)

        Try
            Dim pdfPath As String = StringTable.EmptyText()
            ' Swaps either workbook extension text for the text from GetCachedString2906; if
            ' outputPath contains neither, pdfPath equals outputPath. Export failures are ignored,
            ' so the workbook copy can exist without a PDF.
            pdfPath = outputPath.Replace(StringTable.WorkbookExtension1(), StringTable.GetCachedString2906()).Replace(StringTable.WorkbookExtension2(), StringTable.GetCachedString2906())

            reportWorkbook.ExportAsFixedFormat(Microsoft.Office.Interop.Excel.XlFixedFormatType.xlTypePDF, pdfPath)

        Catch ex As Exception

        End Try
        ' Close(False) discards the in-memory changes to the template workbook; the report content
        ' survives only in the copy saved above.
        reportWorkbook.Close(False)

        excelWorkbooks.Close()

        Return outputPath
        Finally
            ' Turns DisplayAlerts off before Quit, so quitting does not prompt about unsaved
            ' workbooks.
            If excelApp IsNot Nothing Then
                excelApp.DisplayAlerts = False
                excelApp.Quit()
            End If
        End Try
    End Function
End Class
End Namespace
