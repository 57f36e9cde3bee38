' Fills a blank GSTR-3B Excel template with return figures and opens the saved copy. GST3B_Return
' first calls Fill3BArray, then reads the class arrays it relies on to write several parts of the
' sheet: the header, outward supplies, inter-state rows, input tax credit with running totals, nil
' and non-GST totals, and a summary block. Each part has its own Try, so a failure in one part
' shows its message and the later parts still run. The summary part fails silently. The workbook
' is saved over any earlier report, and Excel is then launched through ExcelPath.
Imports Microsoft.Office.Interop

Namespace ValriLio
Partial Public Class GST3B
    Inherits System.Windows.Forms.Form

    Friend WithEvents CboMonth As ComboBox
    ''' <summary>
    ''' Read only for rows 57 and 58, where index 2 goes to column 9 and index 1 to column 10, the
    ''' reverse of index order.
    ''' </summary>
    Dim TotNilGSTArr(), TotNonGSTArr() As Double
    ''' <summary>
    ''' Returns True on every path, even after an error has been shown to the user.
    ''' </summary>
    Function GST3B_Return()
        Dim xlApp As Excel.Application = Nothing
        Try
            Dim ExcelFile = REPORTPATH & "\" & "GSTR3B.XLS"
            Dim BlankFile = BLANKXLSPATH & "\" & "GSTR3B.XLS"
            xlApp = New Excel.Application
            Dim xlBook As Excel.Workbook
            Dim xlSheet As Excel.Worksheet
            Dim CRow As Integer = 2
            Dim CCol As Integer = 1
            Dim CCol1 As Integer
            ' Holds indexes 0 to 4, and index 0 is never used. Columns 1 to 4 sum the five ITC
            ' rows for row 49 and for the summary block.
            Dim TotalArr(4) As Double

            ' Must run before any of the arrays below are read.
            Fill3BArray()
            xlApp.Workbooks.Open(BlankFile)
            xlBook = xlApp.Workbooks(1)
            xlSheet = xlBook.Worksheets(1)
            xlSheet.Cells(CRow, 4).VALUE = CompArr(CGSTNO)
            ' Indexes 0 to 8 and 12 to 14 use CurrYear, while 9 to 11 and 15 use CurrYear + 1. For
            ' example, index 15 ("March") gives CurrYear + 1.
            xlSheet.Cells(CRow, 8).VALUE = IIf(CboMonth.SelectedIndex < 9 Or CboMonth.SelectedIndex = 12 Or CboMonth.SelectedIndex = 13 Or CboMonth.SelectedIndex = 14, CurrYear, CurrYear + 1)
            ' Indexes 12 to 15 are written as the month names June, September, December and March.
            ' Any other index copies the combo's own text.
            xlSheet.Cells(CRow, 10).VALUE = IIf(CboMonth.SelectedIndex = 12, "June", IIf(CboMonth.SelectedIndex = 13, "September", IIf(CboMonth.SelectedIndex = 14, "December", IIf(CboMonth.SelectedIndex = 15, "March", CboMonth.Text))))
            xlSheet.Cells(CRow + 1, 4).VALUE = CompArr(CNAME)
            Try
                CRow = 8
                CCol1 = 5
                ' Index 0 of each array is skipped, and element n lands in column 5 + n, so
                ' element 1 goes to column 6. The five arrays fill rows 8 to 12 in order.
                For CCol = 1 To OUTOtherArr.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = OUTOtherArr(CCol)
                Next

                CRow = CRow + 1
                For CCol = 1 To OUTZeroRatedArr.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = OUTZeroRatedArr(CCol)
                Next

                CRow = CRow + 1
                For CCol = 1 To OUTNilExmtRatedArr.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = OUTNilExmtRatedArr(CCol)
                Next

                CRow = CRow + 1
                For CCol = 1 To INRevChrArr.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = INRevChrArr(CCol)
                Next

                CRow = CRow + 1
                For CCol = 1 To OUTNonGSTArr.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = OUTNonGSTArr(CCol)
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Try
                CRow = 16
                ' Row 0 of IStateArr holds the labels, where characters 1 to 50 go to column 1 and
                ' the rest to column 8. Entry CCol supplies the two values for columns 9 and 10.
                ' Rows stop after 35, so at most 20 entries are written.
                For CCol = 1 To IStateArr.Count - 1
                    If CRow > 35 Then
                        Exit For
                    End If
                    xlSheet.Cells(CRow, 1).VALUE = Mid(IStateArr(0)(CCol), 1, 50).Trim
                    xlSheet.Cells(CRow, 8).VALUE = Mid(IStateArr(0)(CCol), 51).Trim
                    xlSheet.Cells(CRow, 9).VALUE = IStateArr(CCol)(0)
                    xlSheet.Cells(CRow, 10).VALUE = IStateArr(CCol)(1)
                    CRow += 1
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Try
                CRow = 41
                CCol1 = 6
                ' ITC values start at column 7. Each element is also added to TotalArr at the same
                ' index, building column totals across rows 41 to 45.
                For CCol = 1 To ITCImportGds.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = ITCImportGds(CCol)
                    TotalArr(CCol) += ITCImportGds(CCol)
                Next

                CRow = CRow + 1
                For CCol = 1 To ITCImportSer.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = ITCImportSer(CCol)
                    TotalArr(CCol) += ITCImportSer(CCol)
                Next
                CRow = CRow + 1
                For CCol = 1 To ITCRevCharge.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = ITCRevCharge(CCol)
                    TotalArr(CCol) += ITCRevCharge(CCol)
                Next
                CRow = CRow + 1
                For CCol = 1 To ITCFromISD.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = ITCFromISD(CCol)
                    TotalArr(CCol) += ITCFromISD(CCol)
                Next
                CRow = CRow + 1
                For CCol = 1 To ITCOther.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = ITCOther(CCol)
                    TotalArr(CCol) += ITCOther(CCol)
                Next
                ' Row 49 totals only the five rows above it. The ineligible row 51 is written
                ' afterwards and is not included in the total.
                CRow = 49
                For CCol = 1 To TotalArr.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = TotalArr(CCol)
                Next
                CRow = 51
                For CCol = 1 To ITCIneligible.Length - 1
                    xlSheet.Cells(CRow, CCol1 + CCol).VALUE = ITCIneligible(CCol)
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

            Try
                CRow = 57
                CCol1 = 9
                xlSheet.Cells(CRow, CCol1).VALUE = TotNilGSTArr(2)
                xlSheet.Cells(CRow, CCol1 + 1).VALUE = TotNilGSTArr(1)

                xlSheet.Cells(CRow + 1, CCol1).VALUE = TotNonGSTArr(2)
                xlSheet.Cells(CRow + 1, CCol1 + 1).VALUE = TotNonGSTArr(1)
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

            Try
                ' Rows 65 to 68 sum indexes 2 to 5 of the four outward arrays and exclude
                ' INRevChrArr, which fills rows 70 to 73 separately.
                xlSheet.Cells(65, 2).VALUE = OUTOtherArr(2) + OUTZeroRatedArr(2) + OUTNilExmtRatedArr(2) + OUTNonGSTArr(2)
                xlSheet.Cells(66, 2).VALUE = OUTOtherArr(3) + OUTZeroRatedArr(3) + OUTNilExmtRatedArr(3) + OUTNonGSTArr(3)
                xlSheet.Cells(67, 2).VALUE = OUTOtherArr(4) + OUTZeroRatedArr(4) + OUTNilExmtRatedArr(4) + OUTNonGSTArr(4)
                xlSheet.Cells(68, 2).VALUE = OUTOtherArr(5) + OUTZeroRatedArr(5) + OUTNilExmtRatedArr(5) + OUTNonGSTArr(5)

                xlSheet.Cells(70, 2).VALUE = INRevChrArr(2)
                xlSheet.Cells(71, 2).VALUE = INRevChrArr(3)
                xlSheet.Cells(72, 2).VALUE = INRevChrArr(4)
                xlSheet.Cells(73, 2).VALUE = INRevChrArr(5)

                ' Each total goes one column further right on each successive row.
                xlSheet.Cells(65, 3).VALUE = TotalArr(1)
                xlSheet.Cells(66, 4).VALUE = TotalArr(2)
                xlSheet.Cells(67, 5).VALUE = TotalArr(3)
                xlSheet.Cells(68, 6).VALUE = TotalArr(4)
            Catch ex As Exception
            End Try

            Try
                ' Removing the old report lets SaveAs write to the same path. A failed delete is
                ' ignored, and SaveAs then meets the existing file.
                If My.Computer.FileSystem.FileExists(ExcelFile) Then
                    My.Computer.FileSystem.DeleteFile(ExcelFile)
                End If
            Catch ex As Exception
            End Try
            xlSheet.SaveAs(ExcelFile)
            xlBook.Close()
            xlApp.Quit()
            ' SetExcelPath is tried only when no path is known. If the path is still blank
            ' afterwards, the file is saved but not opened.
            If ExcelPath.Trim = "" Then
                SetExcelPath()
            End If
            If ExcelPath.Trim <> "" Then
                Shell(ExcelPath & " """ & ExcelFile & """", AppWinStyle.NormalFocus)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            ' Closes Excel after an outer failure, and any error from Quit itself is swallowed.
            Try : If xlApp IsNot Nothing Then xlApp.Quit()
            Catch : End Try
        End Try
        Return True
    End Function
End Class
End Namespace
