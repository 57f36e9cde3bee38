' Builds a filled copy of the GSTR3B government Excel template from figures held in form-level
' arrays, saves it under a month-specific name in the report folder and opens it in Excel.
' Fill3BArray runs first, then each block of the sheet is written inside its own Try, so a failure
' in one block shows a message and the remaining blocks are still written. The workbook is closed
' and Excel quit in a Finally block. The saved copy is then launched with Shell through ExcelPath,
' and SetExcelPath is called first if ExcelPath is blank.
Imports mySWTOOL
Imports myGTOOL
Imports ValriLio.Tool

Imports Microsoft.Office.Interop

Namespace ValriLio
Partial Public Class GST3B
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"


#End Region

    ''' <summary>
    ''' Returns True on every path, including after an error has been shown in a message box.
    ''' </summary>
    Public Function GST3B_GovtReturn()
        Dim xlapp As Excel.Application = Nothing
        Try
            Dim stxlfile As String
            Dim stmplfile As String
            ' The output name carries the month text, while the template under BLANKXLSPATH is
            ' only read.
            stxlfile = REPORTPATH & "\GSTR3BGOV_" & CboMonth.Text & ".XLSM"
            stmplfile = BLANKXLSPATH & "\GSTR3BGOV.XLSM"

            Dim xlwb As Excel.Workbook
            Dim xlws As Excel.Worksheet

            xlapp = New Excel.Application
            Try
            Dim Row, col, NoOfItems As Integer
            Dim q As Integer
            Dim a, i As Integer
            Dim tITC(4) As Double

            Fill3BArray()

            xlapp.Workbooks.Open(stmplfile)
            xlwb = xlapp.Workbooks.Item(1)
            ' Only the second worksheet of the template is written.
            xlws = xlwb.Worksheets(2)

            Row = 5
            xlws.Cells(Row, 3).VALUE = CompArr(CGSTNO)
            ' The year label is CurrYear, a dash, and the last two digits of CurrYear + 1.
            xlws.Cells(Row, 7).VALUE = CurrYear & "-" & Mid((CurrYear + 1), 3, 2)

            Row = 6
            xlws.Cells(Row, 3).VALUE = CompArr(CNAME)
            ' Combo indexes 12 to 15 are written as the month names June, September, December and
            ' March; any other index writes the combo text unchanged.
            xlws.Cells(Row, 7).VALUE = IIf(CboMonth.SelectedIndex = 12, "June", IIf(CboMonth.SelectedIndex = 13, "September", IIf(CboMonth.SelectedIndex = 14, "December", IIf(CboMonth.SelectedIndex = 15, "March", CboMonth.Text))))

            Try

                Row = 11
                col = 2
                ' Index 0 is skipped, and element a goes to column 2 + a, so element 1 lands in
                ' column C; element 4 is left out of this row.
                For a = 1 To OUTOtherArr.Length - 1
                    If a <> 4 Then xlws.Cells(Row, col + a).VALUE = OUTOtherArr(a)
                Next

                Row = Row + 1
                For a = 1 To OUTZeroRatedArr.Length - 1
                    If a <> 3 And a <> 4 Then
                        xlws.Cells(Row, col + a).VALUE = OUTZeroRatedArr(a)
                    End If
                Next
                'get NilExmtRated
                Row = Row + 1
                xlws.Cells(Row, col + 1).VALUE = OUTNilExmtRatedArr(1)

                'get Importofservices
                Row = Row + 1
                For a = 1 To INRevChrArr.Length - 1
                    If a <> 4 Then
                        xlws.Cells(Row, col + a).VALUE = INRevChrArr(a)
                    End If
                Next

                'get NonGst
                Row = Row + 1
                xlws.Cells(Row, col + 1).VALUE = OUTNonGSTArr(1)

            Catch ex As Exception
                MsgBox(Err.Description)
            End Try


            Try
                'UnRegEntity
                Row = 79
                ' Each string in IStateArr(0) holds a category in its first 50 characters and a
                ' state name from character 51. IStateArr(i) holds the two amounts for that entry.
                ' Rows are limited to the block from 79 to 115.
                For i = 1 To IStateArr.Count - 1
                    If Row > 115 Then Exit For
                    If i > 1 Then
                        Dim tmpR As Integer = 0
                        For tmpR = 79 To 115
                            ' Because the empty-cell test comes first, the scan stops at the first
                            ' blank row and uses it even if a matching state appears further down.
                            If Len(xlws.Cells(tmpR, 2).VALUE) = 0 Then Row = tmpR : Exit For
                            ' Later entries look for an existing row in column 2 with the same
                            ' state name; the scan stops at the first empty cell, which is used
                            ' when nothing matches.
                            If xlws.Cells(tmpR, 2).VALUE = Mid(IStateArr(0)(i), 51).Trim() Then Row = tmpR : Exit For
                        Next

                    End If
                    Dim Col1 As Integer = 2
                    xlws.Cells(Row, Col1).VALUE = Mid(IStateArr(0)(i), 51).Trim()

                    ' The category picks the column pair. Unregistered adds 1, giving C and D.
                    ' Composition adds 3, giving E and F. UIN adds 5, giving G and H.
                    Select Case Mid(IStateArr(0)(i), 1, 50).Trim()
                        Case Is = "Supplies made to Unregistered Persons"
                            Col1 = Col1 + 1
                        Case Is = "Supplies made to Composition Taxable Persons"
                            Col1 = Col1 + 3
                        Case Is = "Supplies made to UIN holders"
                            Col1 = Col1 + 5
                    End Select

                    ' The amount is added to what the cell already holds, so several categories
                    ' for one state accumulate on the same row; Val turns an empty cell into 0.
                    xlws.Cells(Row, Col1).VALUE = IStateArr(i)(0) + Val(xlws.Cells(Row, Col1).VALUE)
                    Col1 = Col1 + 1
                    xlws.Cells(Row, Col1).VALUE = IStateArr(i)(1) + Val(xlws.Cells(Row, Col1).VALUE)
                    Row = Row + 1
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

            'start 6
            Try
                Row = 22
                col = 2
                ' tITC sums each column across rows 22 to 26 for the total row; for the two import
                ' rows, indexes 2 and 3 are neither written nor added.
                For q = 1 To ITCImportGds.Length - 1
                    If q <> 2 And q <> 3 Then
                        xlws.Cells(Row, col + q).VALUE = ITCImportGds(q)
                        tITC(q) += ITCImportGds(q)
                    End If
                Next

                Row = Row + 1
                For q = 1 To ITCImportSer.Length - 1
                    If q <> 2 And q <> 3 Then
                        xlws.Cells(Row, col + q).VALUE = ITCImportSer(q)
                        tITC(q) += ITCImportSer(q)
                    End If
                Next

                Row = Row + 1
                For q = 1 To ITCRevCharge.Length - 1
                    If q <> 3 Then
                        xlws.Cells(Row, col + q).VALUE = ITCRevCharge(q)
                        tITC(q) += ITCRevCharge(q)
                    End If
                Next

                Row = Row + 1
                For q = 1 To ITCFromISD.Length - 1
                    If q <> 3 Then
                        xlws.Cells(Row, col + q).VALUE = ITCFromISD(q)
                        tITC(q) += ITCFromISD(q)
                    End If
                Next

                Row = Row + 1
                For q = 1 To ITCOther.Length - 1
                    If q <> 3 Then
                        xlws.Cells(Row, col + q).VALUE = ITCOther(q)
                        tITC(q) += ITCOther(q)
                    End If
                Next
                Row = 29

                ' Row 29 receives the per-column totals, for example column C = element 1 of
                ' ITCImportGds + ITCImportSer + ITCRevCharge + ITCFromISD + ITCOther.
                For q = 1 To tITC.Length - 1
                    xlws.Cells(Row, col + q).VALUE = tITC(q)
                Next

                ' Row 33 is written directly and is not included in tITC.
                Row = 33
                For q = 1 To ITCIneligible.Length - 1
                    If q <> 3 Then
                        xlws.Cells(Row, col + q).VALUE = ITCIneligible(q)
                    End If
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

            'start 7
            Try
                Row = 39
                col = 4
                ' Element 2 goes to column D and element 1 to column E, the reverse of their index
                ' order.
                xlws.Cells(Row, col).VALUE = TotNilGSTArr(2)
                xlws.Cells(Row, col + 1).VALUE = TotNilGSTArr(1)

                xlws.Cells(Row + 1, col).VALUE = TotNonGSTArr(2)
                xlws.Cells(Row + 1, col + 1).VALUE = TotNonGSTArr(1)
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

            Try
                ' The old output file is deleted so SaveAs does not meet an existing file; a
                ' failed delete is ignored.
                If My.Computer.FileSystem.FileExists(stxlfile) = True Then
                    My.Computer.FileSystem.DeleteFile(stxlfile)
                End If
            Catch ex As Exception
            End Try

            xlws.SaveAs(stxlfile)
            Finally
                ' After SaveAs the workbook refers to the output file, so closing without saving
                ' keeps everything already written.
                If xlwb IsNot Nothing Then xlwb.Close(False)
                xlapp.Quit()
            End Try

            If ExcelPath.Trim = "" Then
                SetExcelPath()
            End If

            If ExcelPath.Trim <> "" Then
                Shell(ExcelPath & " """ & stxlfile & """", AppWinStyle.NormalFocus)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            ' Excel is quit again here in its own Try, so an error raised while quitting is
            ' ignored.
            Try : If xlapp IsNot Nothing Then xlapp.Quit()
            Catch : End Try
        End Try
        Return True
    End Function
End Class
End Namespace
