' Fills an Excel template with report figures, saves it as a new workbook and may open that file
' in an external program. ExportToExcel3 calls LoadReportData, opens the template through Excel
' automation and writes header cells, fixed-position value rows, detail rows, column totals and a
' summary area. Every cell is written through late-bound CallByName, setting the property named by
' a string-table entry. Each block has its own Try, so a failing block is skipped and later blocks
' still run before the workbook is saved and Excel is quit.
Imports App.Forms
Imports Localization
Imports Excel = Microsoft.Office.Interop.Excel

Namespace Reports
Partial Class ExcelExportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only at indices 1 and 2 in the block that writes rows 57 and 58.
    ''' </summary>
    Private HeaderValuesA() As Double
    Private HeaderValuesB() As Double

    ''' <summary>
    ''' Returns True on every path, including after the outer Catch, so callers cannot tell success
    ''' from failure by the result.
    ''' </summary>
    Public Function ExportToExcel3() As Object
        Dim excelApp As Excel.Application = Nothing
        Try
            ' The template and the output use the same file name in two different folders.
            Dim outputPath As String = DataHelpers.OutputFolder & StringTable.LookupString18693()
            Dim templatePath As String = DataHelpers.TemplateFolder & StringTable.LookupString18693()
            excelApp = New Excel.ApplicationClass()
            Dim workbook As Excel.Workbook
            Dim sheet As Excel.Worksheet
            Dim row As Integer = 2
            Dim i As Integer = 1
            Dim col As Integer
            ' Indices run 0 to 4, and the loops below use only 1 to 4. A Row22 to Row26 array
            ' longer than five elements makes totals(i) throw, which ends that block through its
            ' Catch.
            Dim totals(4) As Double
            LoadReportData()
            excelApp.Workbooks.Open(templatePath)
            workbook = excelApp.Workbooks(1)
            sheet = CType(workbook.Worksheets(1), Excel.Worksheet)
            CallByName(sheet.Cells(row, 4), StringTable.LazyString2007(), CallType.Set, DataHelpers.SettingsStore(DataHelpers.FirstHeaderKey))
            ' The run counter is written as is for period indices 0 to 8 and 12 to 14, and plus
            ' one for every other index. For example, index 10 with RunCounter 4 writes 5. Because
            ' IIf is a function, both branches are evaluated every time.
            CallByName(sheet.Cells(row, 8), StringTable.LazyString2007(), CallType.Set, IIf(PeriodComboBox().SelectedIndex < 9 Or PeriodComboBox().SelectedIndex = 12 Or PeriodComboBox().SelectedIndex = 13 Or PeriodComboBox().SelectedIndex = 14, DataHelpers.RunCounter, DataHelpers.RunCounter + 1))
            ' Indices 12 to 15 map to fixed strings and any other index shows the combo box text.
            ' IIf evaluates every nested argument, so all four string lookups run every time.
            CallByName(sheet.Cells(row, 10), StringTable.LazyString2007(), CallType.Set, IIf(PeriodComboBox().SelectedIndex = 12, StringTable.GetString873(), IIf(PeriodComboBox().SelectedIndex = 13, StringTable.GetString876(), IIf(PeriodComboBox().SelectedIndex = 14, StringTable.GetString879(), IIf(PeriodComboBox().SelectedIndex = 15, StringTable.GetString882(), PeriodComboBox().Text)))))
            CallByName(sheet.Cells(row + 1, 4), StringTable.LazyString2007(), CallType.Set, DataHelpers.SettingsStore(DataHelpers.SecondHeaderKey))

            Try
                row = 8
                col = 5
                ' Element 0 of each array is skipped and element i goes to column 5 + i, so
                ' element 1 lands in column 6. The five arrays fill rows 8 to 12.
                For i = 1 To Row11Values.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, Row11Values(i))
                Next
                row += 1
                For i = 1 To Row12Values.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, Row12Values(i))
                Next
                row += 1
                For i = 1 To Row13Values.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, Row13Values(i))
                Next
                row += 1
                For i = 1 To Row14Values.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, Row14Values(i))
                Next
                row += 1
                For i = 1 To Row15Values.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, Row15Values(i))
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

            Try
                row = 16
                ' Row 0 of DetailRows holds a label for each detail row i. Characters 1 to 50 of
                ' the label go to column 1 and the rest to column 8; Mid gives an empty string
                ' when the label is 50 characters or shorter. The row > 35 check limits output to
                ' rows 16 to 35. With 30 detail rows, i = 1 to 20 are written, and i = 21 would
                ' reach row 36 and exits.
                For i = 1 To DetailRows.Count - 1
                    If row > 35 Then
                        Exit For
                    End If
                    CallByName(sheet.Cells(row, 1), StringTable.LazyString2007(), CallType.Set, Mid(CStr(DetailRows(0)(i)), 1, 50).Trim())
                    CallByName(sheet.Cells(row, 8), StringTable.LazyString2007(), CallType.Set, Mid(CStr(DetailRows(0)(i)), 51).Trim())
                    CallByName(sheet.Cells(row, 9), StringTable.LazyString2007(), CallType.Set, DetailRows(i)(0))
                    CallByName(sheet.Cells(row, 10), StringTable.LazyString2007(), CallType.Set, DetailRows(i)(1))
                    row += 1
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

            Try
                row = 41
                col = 6
                ' The column offset is 6 here, so element 1 goes to column 7. Each element is also
                ' added to totals by its index, which gives per-column sums of rows 41 to 45.
                For i = 1 To Row22Values.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, Row22Values(i))
                    totals(i) += Row22Values(i)
                Next
                row += 1
                For i = 1 To Row23Values.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, Row23Values(i))
                    totals(i) += Row23Values(i)
                Next
                row += 1
                For i = 1 To Row24Values.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, Row24Values(i))
                    totals(i) += Row24Values(i)
                Next
                row += 1
                For i = 1 To Row25Values.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, Row25Values(i))
                    totals(i) += Row25Values(i)
                Next
                row += 1
                For i = 1 To Row26Values.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, Row26Values(i))
                    totals(i) += Row26Values(i)
                Next
                ' The totals are written to row 49, below the five summed rows, and Row33Values
                ' goes separately to row 51.
                row = 49
                For i = 1 To totals.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, totals(i))
                Next
                row = 51
                For i = 1 To Row33Values.Length - 1
                    CallByName(sheet.Cells(row, col + i), StringTable.LazyString2007(), CallType.Set, Row33Values(i))
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

            Try
                row = 57
                col = 9
                ' Element order is swapped: element 2 goes to column 9 and element 1 to column 10.
                CallByName(sheet.Cells(row, col), StringTable.LazyString2007(), CallType.Set, HeaderValuesA(2))
                CallByName(sheet.Cells(row, col + 1), StringTable.LazyString2007(), CallType.Set, HeaderValuesA(1))
                CallByName(sheet.Cells(row + 1, col), StringTable.LazyString2007(), CallType.Set, HeaderValuesB(2))
                CallByName(sheet.Cells(row + 1, col + 1), StringTable.LazyString2007(), CallType.Set, HeaderValuesB(1))
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

            Try
                ' Rows 65 to 68 of column 2 sum elements 2 to 5 of Row11, Row12, Row13 and Row15.
                ' Row14 is left out and written by itself to rows 70 to 73. The totals land on a
                ' diagonal, from (65,3) to (68,6). Errors in this block are dropped without a
                ' message.
                CallByName(sheet.Cells(65, 2), StringTable.LazyString2007(), CallType.Set, Row11Values(2) + Row12Values(2) + Row13Values(2) + Row15Values(2))
                CallByName(sheet.Cells(66, 2), StringTable.LazyString2007(), CallType.Set, Row11Values(3) + Row12Values(3) + Row13Values(3) + Row15Values(3))
                CallByName(sheet.Cells(67, 2), StringTable.LazyString2007(), CallType.Set, Row11Values(4) + Row12Values(4) + Row13Values(4) + Row15Values(4))
                CallByName(sheet.Cells(68, 2), StringTable.LazyString2007(), CallType.Set, Row11Values(5) + Row12Values(5) + Row13Values(5) + Row15Values(5))
                CallByName(sheet.Cells(70, 2), StringTable.LazyString2007(), CallType.Set, Row14Values(2))
                CallByName(sheet.Cells(71, 2), StringTable.LazyString2007(), CallType.Set, Row14Values(3))
                CallByName(sheet.Cells(72, 2), StringTable.LazyString2007(), CallType.Set, Row14Values(4))
                CallByName(sheet.Cells(73, 2), StringTable.LazyString2007(), CallType.Set, Row14Values(5))
                CallByName(sheet.Cells(65, 3), StringTable.LazyString2007(), CallType.Set, totals(1))
                CallByName(sheet.Cells(66, 4), StringTable.LazyString2007(), CallType.Set, totals(2))
                CallByName(sheet.Cells(67, 5), StringTable.LazyString2007(), CallType.Set, totals(3))
                CallByName(sheet.Cells(68, 6), StringTable.LazyString2007(), CallType.Set, totals(4))
            Catch ex As Exception
            End Try

            Try
                ' An existing output file is deleted before SaveAs, and a failed delete is
                ' ignored.
                If My.Computer.FileSystem.FileExists(outputPath) Then My.Computer.FileSystem.DeleteFile(outputPath)
            Catch ex As Exception
            End Try

            sheet.SaveAs(outputPath)
            workbook.Close()
            excelApp.Quit()
            ' The second test repeats the comparison instead of using Else, so it reads
            ' AltToolPath again after EnsureDocumentPath has run. Shell is called with Wait set to
            ' False, so the export returns without waiting for the program it starts.
            If DataHelpers.AltToolPath.Trim() = StringTable.GetNoToolText() Then DataHelpers.EnsureDocumentPath()
            If DataHelpers.AltToolPath.Trim() <> StringTable.GetNoToolText() Then Shell(DataHelpers.AltToolPath & StringTable.GetShellArgumentText() & outputPath & StringTable.LazyString1976(), AppWinStyle.NormalFocus, False, -1)
        Catch ex As Exception
            ' When the failure came after Excel started, alerts are turned off so Quit cannot stop
            ' on a save prompt. The COM reference is then released, and errors during this cleanup
            ' are ignored.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            If excelApp IsNot Nothing Then
                Try
                    excelApp.DisplayAlerts = False
                    excelApp.Quit()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(excelApp)
                Catch
                End Try
            End If
        End Try
        Return True
    End Function

End Class
End Namespace
