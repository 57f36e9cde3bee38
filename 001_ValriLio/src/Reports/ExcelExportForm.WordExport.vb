' Fills a Word report template with values the form has loaded, saves it under a name taken from
' the name control, and passes the saved file to an external converter program. ExportReport
' checks that the template exists and calls LoadReportData before it reads any of the row arrays
' or DetailRows. It then writes tables 2 through 8 of the opened document, each section in its own
' Try, so a failure in one table leaves the others to be written. After removing any older output
' file it saves, closes the document and quits Word, then starts the converter only if the save
' succeeded and a converter path is known.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word

Imports Microsoft.Office.Interop.Excel
Imports App.Forms
Imports Localization.StringTable

Namespace Reports
Partial Public Class ExcelExportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The function has no As clause, so it returns Object, and it returns True in every case,
    ''' including a missing template and caught errors, so callers cannot use the result to detect
    ''' failure.
    ''' </summary>
    Public Function ExportReport()
        Try
            ' The output name is built from the name control's text, so two exports with the same
            ' text go to the same path, and the delete step below replaces the earlier file.
            Dim outputPath As String = DataHelpers.OutputFolder & LookupString18694() & GetNameControl().Text & LookupString15225()
            Dim templatePath As String = DataHelpers.TemplateFolder & LookupString18696()
            ' When the template file is missing, nothing is written and no message is shown.
            If My.Computer.FileSystem.FileExists(templatePath) Then
                LoadReportData()
                Dim i, rowIndex As Int32
                i = 1
                ' totals has indexes 0 to 4, and index 0 is never used because the summing loops
                ' start at 1; a Row2x array longer than five elements would push the index past 4
                ' and end the table 6 section early.
                Dim totals(4) As Double
                ' Word is started here and is quit near the end even when sections in between have
                ' failed, because each of those steps catches its own errors.
                Dim wordApp As Microsoft.Office.Interop.Word.Application = New Microsoft.Office.Interop.Word.ApplicationClass
                Dim documents As Microsoft.Office.Interop.Word.Documents = Nothing
                Dim document As Microsoft.Office.Interop.Word.Document = Nothing
                Dim table As Microsoft.Office.Interop.Word.Table = Nothing
                rowIndex = 5
                ' If opening fails, document stays Nothing. Every later section then fails in its
                ' own Catch, the save step shows a message, and the close step fails without one.
                Try : documents = wordApp.Documents : document = documents.OpenNoRepairDialog(templatePath)
                    table = document.Tables(2)
                    ' Mid takes characters 3 and 4 of the next counter value: with RunCounter
                    ' 2023, CStr(2024) is "2024", so the cell gets "2023", the separator text,
                    ' then "24"; a value under three digits gives an empty suffix.
                    table.Rows(1).Cells(2).Range.Text = DataHelpers.RunCounter & CachedText1480() & Mid(CStr(DataHelpers.RunCounter + 1), 3, 2)
                    table.Rows(2).Cells(2).Range.Text = GetNameControl().Text
                    table = document.Tables(3)
                    table.Rows(1).Cells(3).Range.Text = DataHelpers.SettingsStore(DataHelpers.NameKey)
                    table.Rows(2).Cells(3).Range.Text = DataHelpers.SettingsStore(DataHelpers.AddressKey)
                Catch : MsgBox(Err.Description)
                End Try
                Try : table = document.Tables(4)
                    ' Rows 5 to 9 take elements 1 to 5 of Row11Values through Row15Values in cells
                    ' 2 to 6; element 0 of each array is never written.
                    rowIndex = 5 : table.Rows(rowIndex).Cells(2).Range.Text = Row11Values(1)
                    table.Rows(rowIndex).Cells(3).Range.Text = Row11Values(2)
                    table.Rows(rowIndex).Cells(4).Range.Text = Row11Values(3)
                    table.Rows(rowIndex).Cells(5).Range.Text = Row11Values(4)
                    table.Rows(rowIndex).Cells(6).Range.Text = Row11Values(5)
                    rowIndex = 6 : table.Rows(rowIndex).Cells(2).Range.Text = Row12Values(1)
                    table.Rows(rowIndex).Cells(3).Range.Text = Row12Values(2)
                    table.Rows(rowIndex).Cells(4).Range.Text = Row12Values(3)
                    table.Rows(rowIndex).Cells(5).Range.Text = Row12Values(4)
                    table.Rows(rowIndex).Cells(6).Range.Text = Row12Values(5)
                    rowIndex = 7 : table.Rows(rowIndex).Cells(2).Range.Text = Row13Values(1)
                    table.Rows(rowIndex).Cells(3).Range.Text = Row13Values(2)
                    table.Rows(rowIndex).Cells(4).Range.Text = Row13Values(3)
                    table.Rows(rowIndex).Cells(5).Range.Text = Row13Values(4)
                    table.Rows(rowIndex).Cells(6).Range.Text = Row13Values(5)
                    rowIndex = 8 : table.Rows(rowIndex).Cells(2).Range.Text = Row14Values(1)
                    table.Rows(rowIndex).Cells(3).Range.Text = Row14Values(2)
                    table.Rows(rowIndex).Cells(4).Range.Text = Row14Values(3)
                    table.Rows(rowIndex).Cells(5).Range.Text = Row14Values(4)
                    table.Rows(rowIndex).Cells(6).Range.Text = Row14Values(5)
                    rowIndex = 9 : table.Rows(rowIndex).Cells(2).Range.Text = Row15Values(1)
                    table.Rows(rowIndex).Cells(3).Range.Text = Row15Values(2)
                    table.Rows(rowIndex).Cells(4).Range.Text = Row15Values(3)
                    table.Rows(rowIndex).Cells(5).Range.Text = Row15Values(4)
                    table.Rows(rowIndex).Cells(6).Range.Text = Row15Values(5)
                Catch : MsgBox(Err.Description)
                End Try
                Try : table = document.Tables(5) : rowIndex = 5
                    ' Starting at 1 skips DetailRows item 0, which is used only as the source of
                    ' the text columns; with zero or one item, no rows are written.
                    For i = 1 To DetailRows.Count - 1
                        ' The template supplies rows 5 to 7, and from the fourth detail item on a
                        ' row is appended before writing, so row rowIndex exists only while row 7
                        ' is the table's last row.
                        If rowIndex > 7 Then : table.Rows.Add()
                        End If
                        ' The text for item i is split at 50 characters: a 60-character value puts
                        ' characters 1 to 50 in cell 1 and 51 to 60 in cell 2, each trimmed.
                        table.Rows(rowIndex).Cells(1).Range.Text = Mid(DetailRows.Item(0)(i), 1, 50).Trim
                        table.Rows(rowIndex).Cells(2).Range.Text = Mid(DetailRows.Item(0)(i), 51).Trim
                        table.Rows(rowIndex).Cells(3).Range.Text = DetailRows(i)(0)
                        table.Rows(rowIndex).Cells(4).Range.Text = DetailRows(i)(1)
                        rowIndex = rowIndex + 1
                    Next
                Catch : MsgBox(Err.Description)
                End Try
                Try : table = document.Tables(6) : rowIndex = 6
                    ' Rows 6 and 7 fill only cells 4 and 7, but elements 2 and 3 of Row22Values
                    ' and Row23Values still count toward the totals below.
                    table.Rows(rowIndex).Cells(4).Range.Text = Row22Values(1)
                    table.Rows(rowIndex).Cells(7).Range.Text = Row22Values(4)
                    rowIndex = 7 : table.Rows(rowIndex).Cells(4).Range.Text = Row23Values(1)
                    table.Rows(rowIndex).Cells(7).Range.Text = Row23Values(4)
                    rowIndex = 8 : table.Rows(rowIndex).Cells(4).Range.Text = Row24Values(1)
                    table.Rows(rowIndex).Cells(5).Range.Text = Row24Values(2)
                    table.Rows(rowIndex).Cells(6).Range.Text = Row24Values(3)
                    table.Rows(rowIndex).Cells(7).Range.Text = Row24Values(4)
                    rowIndex = 9 : table.Rows(rowIndex).Cells(4).Range.Text = Row25Values(1)
                    table.Rows(rowIndex).Cells(5).Range.Text = Row25Values(2)
                    table.Rows(rowIndex).Cells(6).Range.Text = Row25Values(3)
                    table.Rows(rowIndex).Cells(7).Range.Text = Row25Values(4)
                    rowIndex = 10 : table.Rows(rowIndex).Cells(4).Range.Text = Row26Values(1)
                    table.Rows(rowIndex).Cells(5).Range.Text = Row26Values(2)
                    table.Rows(rowIndex).Cells(6).Range.Text = Row26Values(3)
                    table.Rows(rowIndex).Cells(7).Range.Text = Row26Values(4)

                    ' Each totals(k) adds element k across all five Row2x arrays: if element 1 is
                    ' 10, 20, 0, 5 and 5, totals(1) becomes 40 and goes to cell 4 of row 14.
                    rowIndex = 14 : For i = 1 To Row22Values.Length - 1
                        totals(i) += Row22Values(i)
                    Next
                    For i = 1 To Row23Values.Length - 1
                        totals(i) += Row23Values(i)
                    Next
                    For i = 1 To Row24Values.Length - 1
                        totals(i) += Row24Values(i)
                    Next
                    For i = 1 To Row25Values.Length - 1
                        totals(i) += Row25Values(i)
                    Next
                    For i = 1 To Row26Values.Length - 1
                        totals(i) += Row26Values(i)
                    Next
                    ' Assigning the Double to Range.Text converts it to a string with default
                    ' formatting, with no rounding or number format applied.
                    table.Rows(rowIndex).Cells(4).Range.Text = totals(1)
                    table.Rows(rowIndex).Cells(5).Range.Text = totals(2)
                    table.Rows(rowIndex).Cells(6).Range.Text = totals(3)
                    table.Rows(rowIndex).Cells(7).Range.Text = totals(4)
                    rowIndex = 16 : table.Rows(rowIndex).Cells(4).Range.Text = Row33Values(1)
                    table.Rows(rowIndex).Cells(5).Range.Text = Row33Values(2)
                    table.Rows(rowIndex).Cells(6).Range.Text = Row33Values(3)
                    table.Rows(rowIndex).Cells(7).Range.Text = Row33Values(4)
                Catch : MsgBox(Err.Description)
                End Try
                Try : table = document.Tables(7) : rowIndex = 5
                    ' Element 1 goes to cell 3 and element 2 goes to cell 2, the reverse of the
                    ' column order.
                    table.Rows(rowIndex).Cells(3).Range.Text = HeaderValuesA(1)
                    table.Rows(rowIndex).Cells(2).Range.Text = HeaderValuesA(2)
                    rowIndex = 6 : table.Rows(rowIndex).Cells(3).Range.Text = HeaderValuesB(1)
                    table.Rows(rowIndex).Cells(2).Range.Text = HeaderValuesB(2)

                Catch : MsgBox(Err.Description)
                End Try
                Try : table = document.Tables(8) : rowIndex = 9
                    ' Rows 9 to 12 combine elements 2 to 5 of the first, second, third and fifth
                    ' Row1x arrays; Row14Values is kept apart and goes to rows 14 to 17 below.
                    table.Rows(rowIndex).Cells(2).Range.Text = Row11Values(2) + Row12Values(2) + Row13Values(2) + Row15Values(2)
                    rowIndex = 10 : table.Rows(rowIndex).Cells(2).Range.Text = Row11Values(3) + Row12Values(3) + Row13Values(3) + Row15Values(3)
                    rowIndex = 11 : table.Rows(rowIndex).Cells(2).Range.Text = Row11Values(4) + Row12Values(4) + Row13Values(4) + Row15Values(4)
                    rowIndex = 12 : table.Rows(rowIndex).Cells(2).Range.Text = Row11Values(5) + Row12Values(5) + Row13Values(5) + Row15Values(5)

                    rowIndex = 14 : table.Rows(rowIndex).Cells(2).Range.Text = Row14Values(2)
                    rowIndex = 15 : table.Rows(rowIndex).Cells(2).Range.Text = Row14Values(3)
                    rowIndex = 16 : table.Rows(rowIndex).Cells(2).Range.Text = Row14Values(4)
                    rowIndex = 17 : table.Rows(rowIndex).Cells(2).Range.Text = Row14Values(5)
                Catch : MsgBox(Err.Description)
                End Try

                Try
                    ' Any error in deleting is ignored here; if the old file cannot be removed,
                    ' the SaveAs that follows reports the failure instead.
                    If My.Computer.FileSystem.FileExists(outputPath) Then : My.Computer.FileSystem.DeleteFile(outputPath)
                    End If
                Catch
                End Try
                ' This flag records whether SaveAs completed and is the only thing that allows the
                ' converter to start.
                Dim saved As Boolean = False
                Try : document.SaveAs(outputPath) : saved = True
                Catch : MsgBox(Err.Description)
                End Try
                ' The casts to _Document and _Application pick the Close and Quit methods, because
                ' those names are also events on the Word interop interfaces and would otherwise
                ' be ambiguous.
                Try : CType(document, Microsoft.Office.Interop.Word._Document).Close()
                Catch : End Try
                Try : CType(wordApp, Microsoft.Office.Interop.Word._Application).Quit()
                Catch : End Try
                ' A blank converter path triggers EnsureExecutablePath, and the next line reads
                ' ConverterPath again, so any value it sets is used for this export.
                If DataHelpers.ConverterPath.Trim = EmptyText() Then : DataHelpers.EnsureExecutablePath()
                End If
                ' Shell starts the converter with the output path on its command line and returns
                ' without waiting, so the export ends while the conversion may still be running.
                If saved AndAlso DataHelpers.ConverterPath.Trim <> EmptyText() Then Shell(DataHelpers.ConverterPath & ArgumentSeparator() & outputPath & LazyString1976(), AppWinStyle.NormalFocus)
            End If
        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return True
    End Function
End Class
End Namespace
