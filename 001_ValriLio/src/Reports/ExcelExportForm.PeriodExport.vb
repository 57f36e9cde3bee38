' Fills a copy of an Excel report template with figures for the period chosen in PeriodComboBox
' and saves it to the output folder. ExportToExcel first calls LoadReportData, which fills the row
' arrays and DetailRows that the rest of the method reads. It then writes, in order, the header
' cells, the summary rows, the detail lines with their running totals, and the cells derived from
' other sheet cells. Last, it saves the workbook, quits Excel and opens the saved file. Each
' section has its own Try, so an error in one section shows a message and the later sections still
' run.
Imports App.Forms

Namespace Reports
Partial Public Class ExcelExportForm
    Inherits Form


    ''' <summary>
    ''' Declared without a return type, so it returns Object. It returns True even after an error,
    ''' which is only reported by MsgBox.
    ''' </summary>
    Public Function ExportToExcel()

        Try
            ' The file name is built from the period text, so exporting the same period again
            ' targets the same path. The existing file at that path is deleted before saving.
            Dim Desti As String = DataHelpers.OutputFolder & Localization.StringTable.LookupString18694() & Me.PeriodComboBox.Text & Localization.StringTable.GetString13841

            Dim SourceFile As String = DataHelpers.TemplateFolder & Localization.StringTable.LookupString18695

            ' Starts a separate Excel instance through COM interop. It is closed by oExcel.Quit
            ' near the end of the method.
            Dim oExcel As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.ApplicationClass 'Call Excel
            Dim oBooks As Microsoft.Office.Interop.Excel.Workbook
            Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
            ' Despite the names, xcell holds a sheet row number and xrow an array index. znbt is a
            ' column offset, so array element k is written to column znbt + k.
            Dim xcell As Integer = 2, xrow As Integer = 1, znbt As Integer
            ' zaka has elements 0 to 4, and only 1 to 4 are used. If any of Row22Values to
            ' Row26Values has more than five elements, zaka(xrow) throws and that block ends in
            ' its Catch.
            Dim zaka(4) As Double

            ' Must run before any of the arrays below are read, because it is what fills them.
            LoadReportData()

            ' The template is opened in place. SaveAs further down writes to Desti, so the
            ' template file keeps its content.
            oExcel.Workbooks.Open(SourceFile)
            'Call excel file'
            oBooks = oExcel.Workbooks(1)
            'Choose file 1'
            oSheet = oBooks.Worksheets(1) 'Choose Sheet 1's

            ' Column 8 gets RunCounter + 1 for SelectedIndex 9, 10, 11 and 15 or higher, and
            ' RunCounter otherwise. Column 10 gets a fixed string for indexes 12 to 15 and the
            ' combo text otherwise. For example, index 10 gives RunCounter + 1 and the combo text,
            ' while index 13 gives RunCounter and GetString876.
            oSheet.Cells(xcell, 4).Value = DataHelpers.SettingsStore(DataHelpers.PrimaryHeaderKey) : oSheet.Cells(xcell, 8).Value = IIf(Me.PeriodComboBox.SelectedIndex < 9 Or Me.PeriodComboBox.SelectedIndex = 12 Or Me.PeriodComboBox.SelectedIndex = 13 Or Me.PeriodComboBox.SelectedIndex = 14, DataHelpers.RunCounter, DataHelpers.RunCounter + 1) : oSheet.Cells(xcell, 10).Value = IIf(Me.PeriodComboBox.SelectedIndex = 12, Localization.StringTable.GetString873, IIf(Me.PeriodComboBox.SelectedIndex = 13, Localization.StringTable.GetString876, IIf(Me.PeriodComboBox.SelectedIndex = 14, Localization.StringTable.GetString879, IIf(Me.PeriodComboBox.SelectedIndex = 15, Localization.StringTable.GetString882, Me.PeriodComboBox.Text)))) : oSheet.Cells(xcell + 1, 4).Value = DataHelpers.SettingsStore(DataHelpers.SecondaryHeaderKey)
            Try
                ' Rows 8 to 12 take Row11Values to Row15Values, skipping element 0. For example,
                ' Row11Values(3) goes to row 8, column 8.
                xcell = 8 : znbt = 5
                For xrow = 1 To Row11Values.Length - 1

                    oSheet.Cells(xcell, znbt + xrow).Value = Row11Values(xrow)

                Next
                xcell = xcell + 1
                For xrow = 1 To Row12Values.Length - 1

                    oSheet.Cells(xcell, znbt + xrow).Value = Row12Values(xrow)

                Next
                xcell = xcell + 1
                For xrow = 1 To Row13Values.Length - 1

                    oSheet.Cells(xcell, znbt + xrow).Value = Row13Values(xrow)

                Next

                xcell = xcell + 1
                For xrow = 1 To Row14Values.Length - 1

                    oSheet.Cells(xcell, znbt + xrow).Value = Row14Values(xrow)

                Next
                xcell = xcell + 1
                For xrow = 1 To Row15Values.Length - 1

                    oSheet.Cells(xcell, znbt + xrow).Value = Row15Values(xrow)

                Next
            Catch ex As Exception
                ' Shows the error text, and the method continues with the next section.
                MsgBox(Err.Description)
            End Try
            Try
                ' Detail lines fill rows 67 to 103, and row 104 holds the running totals.
                ' DetailRows(0) holds one text per line: the first 50 characters pick the column
                ' pair, and the text from position 51 is the label written in column 1.
                xcell = 67
                ' The first detail line is written to row 67 without a label search.
                For xrow = 1 To DetailRows.Count - 1
                    If xcell > 104 Then Exit For
                    ' From the second line on, the line goes to the row whose column-1 label
                    ' already matches. The search stops at the first empty label cell. If no label
                    ' matches, xcell is the first empty row, or 104 when no row is free.
                    If xrow > 1 Then
                        xcell = 104
                        For i As Integer = 67 To 103
                            If Len(oSheet.Cells(i, 1).value) = 0 Then xcell = i : Exit For
                            If oSheet.Cells(i, 1).value = Mid(DetailRows(0)(xrow), 51).Trim Then
                                xcell = i : Exit For
                            End If
                        Next
                    End If
                    ' When no label matches and no row is free, the loop stops. The remaining
                    ' lines are then dropped and are not added to the row-104 totals.
                    If xcell > 103 Then Exit For
                    ' The default column pair is 2 and 3, the first matched text selects 4 and 5,
                    ' and the second selects 6 and 7.
                    Dim za As Integer = 2
                    Select Case Mid(DetailRows(0)(xrow), 1, 50).Trim
                        Case Localization.StringTable.LookupString18687
                            za = 4
                        Case Localization.StringTable.LookupString18688
                            za = 6
                    End Select
                    oSheet.Cells(xcell, 1).Value = Mid(DetailRows(0)(xrow), 51).Trim
                    ' Values are added to what the cell already holds, and Val of an empty cell is
                    ' 0. So two lines with the same label and values 10 and 5 leave 15 in the
                    ' cell.
                    oSheet.Cells(xcell, za).Value = DetailRows(xrow)(0) + Val(oSheet.Cells(xcell, za).value)
                    oSheet.Cells(xcell, za + 1).Value = DetailRows(xrow)(1) + Val(oSheet.Cells(xcell, za + 1).value)
                    oSheet.Cells(104, za).Value = DetailRows(xrow)(0) + Val(oSheet.Cells(104, za).value)
                    oSheet.Cells(104, za + 1).Value = DetailRows(xrow)(1) + Val(oSheet.Cells(104, za + 1).value)
                    ' For every line after the first, this value is replaced by the label search
                    ' on the next pass.
                    xcell = xcell + 1
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Try


                ' Rows 19 to 23 take Row22Values to Row26Values, starting at column 7. zaka sums
                ' each column across these five rows.
                xcell = 19 : znbt = 6
                For xrow = 1 To Row22Values.Length - 1
                    oSheet.Cells(xcell, znbt + xrow).Value = Row22Values(xrow)
                    zaka(xrow) += Row22Values(xrow)
                Next
                xcell = xcell + 1
                For xrow = 1 To Row23Values.Length - 1
                    oSheet.Cells(xcell, znbt + xrow).Value = Row23Values(xrow)
                    zaka(xrow) += Row23Values(xrow)
                Next
                xcell = xcell + 1
                For xrow = 1 To Row24Values.Length - 1
                    oSheet.Cells(xcell, znbt + xrow).Value = Row24Values(xrow)
                    zaka(xrow) += Row24Values(xrow)
                Next
                xcell = xcell + 1
                For xrow = 1 To Row25Values.Length - 1
                    oSheet.Cells(xcell, znbt + xrow).Value = Row25Values(xrow)
                    zaka(xrow) += Row25Values(xrow)
                Next
                xcell = xcell + 1
                For xrow = 1 To Row26Values.Length - 1
                    oSheet.Cells(xcell, znbt + xrow).Value = Row26Values(xrow)
                    zaka(xrow) += Row26Values(xrow)
                Next
                ' Row 27 receives the column sums collected in zaka.
                xcell = 27
                For xrow = 1 To zaka.Length - 1
                    oSheet.Cells(xcell, znbt + xrow).Value = zaka(xrow)
                Next
                xcell = 29
                For xrow = 1 To Row33Values.Length - 1
                    oSheet.Cells(xcell, znbt + xrow).Value = Row33Values(xrow)
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Try
                ' Rows 35 and 36 are written with element 2 in column 9 and element 1 in column
                ' 10.
                xcell = 35 : znbt = 9
                oSheet.Cells(xcell, znbt).Value = HeaderValuesA(2) : oSheet.Cells(xcell, znbt + 1).Value = HeaderValuesA(1) : oSheet.Cells(xcell + 1, znbt).Value = HeaderValuesB(2) : oSheet.Cells(xcell + 1, znbt + 1).Value = HeaderValuesB(1)
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Try
                ' Rows 46 to 49 in column 2 sum elements 2 to 5 of Row11, Row12, Row13 and Row15.
                ' Row14 is excluded here and is written alone to rows 51 to 54.
                oSheet.Cells(46, 2).Value = Row11Values(2) + Row12Values(2) + Row13Values(2) + Row15Values(2)
                oSheet.Cells(47, 2).Value = Row11Values(3) + Row12Values(3) + Row13Values(3) + Row15Values(3)
                oSheet.Cells(48, 2).Value = Row11Values(4) + Row12Values(4) + Row13Values(4) + Row15Values(4)
                oSheet.Cells(49, 2).Value = Row11Values(5) + Row12Values(5) + Row13Values(5) + Row15Values(5)

                oSheet.Cells(51, 2).Value = Row14Values(2)
                oSheet.Cells(52, 2).Value = Row14Values(3)
                oSheet.Cells(53, 2).Value = Row14Values(4)
                oSheet.Cells(54, 2).Value = Row14Values(5)

                ' Reads rows 43 and 44 back from the sheet, so these cells come from the template
                ' or its formulas rather than from the arrays.
                oSheet.Cells(55, 3).Value = Val(oSheet.Cells(43, 3).Value) - Val(oSheet.Cells(44, 3).Value)
                oSheet.Cells(55, 4).Value = Val(oSheet.Cells(43, 4).Value) - Val(oSheet.Cells(44, 4).Value)
                oSheet.Cells(55, 5).Value = Val(oSheet.Cells(43, 5).Value) - Val(oSheet.Cells(44, 5).Value)
                oSheet.Cells(55, 6).Value = Val(oSheet.Cells(43, 6).Value) - Val(oSheet.Cells(44, 6).Value)
                ' Row 44 minus rows 46 to 48. Row 49 is not subtracted.
                oSheet.Cells(56, 3).Value = Val(oSheet.Cells(44, 3).Value) - Val(oSheet.Cells(46, 3).Value) - Val(oSheet.Cells(47, 3).Value) - Val(oSheet.Cells(48, 3).Value)
                oSheet.Cells(56, 4).Value = Val(oSheet.Cells(44, 4).Value) - Val(oSheet.Cells(46, 4).Value) - Val(oSheet.Cells(47, 4).Value) - Val(oSheet.Cells(48, 4).Value)
                oSheet.Cells(56, 5).Value = Val(oSheet.Cells(44, 5).Value) - Val(oSheet.Cells(46, 5).Value) - Val(oSheet.Cells(47, 5).Value) - Val(oSheet.Cells(48, 5).Value)
                oSheet.Cells(56, 6).Value = Val(oSheet.Cells(44, 6).Value) - Val(oSheet.Cells(46, 6).Value) - Val(oSheet.Cells(47, 6).Value) - Val(oSheet.Cells(48, 6).Value)
                ' Negative results are clamped to zero. For example, 100 - 30 - 50 - 40 = -20 is
                ' written as 0.
                If oSheet.Cells(56, 3).value < 0 Then oSheet.Cells(56, 3).Value = 0
                If oSheet.Cells(56, 4).value < 0 Then oSheet.Cells(56, 4).Value = 0
                If oSheet.Cells(56, 5).value < 0 Then oSheet.Cells(56, 5).Value = 0
                If oSheet.Cells(56, 6).value < 0 Then oSheet.Cells(56, 6).Value = 0
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Try
                ' Removing an existing file lets SaveAs write without a conflict. Any failure to
                ' delete is ignored silently.
                If My.Computer.FileSystem.FileExists(Desti) = True Then My.Computer.FileSystem.DeleteFile(Desti)
            Catch
            End Try

            ' Saving through the sheet writes the whole workbook to Desti.
            oSheet.SaveAs(Desti)

            oBooks.Close()

            oExcel.Quit()

            ' Exactly one of these two lines acts. If AltToolPath equals the marker,
            ' EnsureDocumentPath is called. Otherwise the configured tool is launched with Desti
            ' wrapped in the prefix and suffix strings.
            If DataHelpers.AltToolPath.Trim = Localization.StringTable.NoAltToolMarker Then DataHelpers.EnsureDocumentPath()
            If DataHelpers.AltToolPath.Trim <> Localization.StringTable.NoAltToolMarker Then Shell(DataHelpers.AltToolPath & Localization.StringTable.ShellArgumentPrefix & Desti & Localization.StringTable.LazyString1976, vbNormalFocus)

        Catch ex As Exception
            ' Errors outside the section blocks, such as a failure to open the template or to
            ' save, end the export here.
            MsgBox(Err.Description, vbCritical)
        End Try


        Return True
    End Function


End Class
End Namespace
