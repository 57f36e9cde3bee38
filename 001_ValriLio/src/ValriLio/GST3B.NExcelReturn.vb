' Builds a monthly GSTR3B Excel report from a blank template workbook. Fill3BArray is called
' first, before any of the arrays read below are used. Then the first worksheet gets the heading,
' outward supplies, inter-state supplies by state, ITC rows, exempt values and derived rows, and
' is saved under REPORTPATH. Each section has its own Try, so a failing section shows a message
' and the later sections still run. A failure outside those sections shows a critical message and
' quits the Excel instance. The saved file is then opened with the program in ExcelPath.
Imports System.Data.OleDb
Imports System.IO


Namespace ValriLio
Partial Public Class GST3B
    Inherits System.Windows.Forms.Form

#Region "GST3B-Excel-3.2.1"
    ''' <summary>
    ''' Returns True on every path, including after an error, so the result cannot tell the caller
    ''' whether the report was written.
    ''' </summary>
    Public Function GST3B_NReturn()
        Dim GSTR3BNPath As String
        ' One file per month text: with "April" selected the result is
        ' REPORTPATH\GSTR3BN_April.XLS, replacing any earlier file of that name.
        GSTR3BNPath = REPORTPATH & "\GSTR3BN_" & CboMonth.Text & ".XLS"
        Dim GSTR3BNOrgPath As String
        GSTR3BNOrgPath = BLANKXLSPATH & "\GSTR3B_N.XLS"
        Dim oXL As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            Dim oWB As Microsoft.Office.Interop.Excel.Workbook
            Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim z As Integer = 1
            Dim iStrow As Integer = 2
            Dim iStcol As Integer = 1
            ' Holds per-column ITC sums for row 27; index 0 stays unused because every loop below
            ' starts at 1.
            Dim TotArr(4) As Double
            '-------- Fill 3B Array
            Fill3BArray()
            '-------- Fill Heading
            oXL = New Microsoft.Office.Interop.Excel.Application
            oWB = oXL.Workbooks.Open(GSTR3BNOrgPath)
            oSheet = oWB.Worksheets(1)
            oSheet.Cells(iStrow, 4).VALUE = CompArr(CGSTNO)
            '-- Date           
            oSheet.Cells(iStrow, 8).VALUE = IIf(CboMonth.SelectedIndex < 9 Or CboMonth.SelectedIndex = 12 Or CboMonth.SelectedIndex = 13 Or CboMonth.SelectedIndex = 14, CurrYear, CurrYear + 1)
            ' Indices 12 to 15 print a quarter's closing month instead of the combo text; every
            ' other index prints CboMonth.Text as shown.
            oSheet.Cells(iStrow, 10).VALUE = IIf(CboMonth.SelectedIndex = 12, "June", IIf(CboMonth.SelectedIndex = 13, "September", IIf(CboMonth.SelectedIndex = 14, "December", IIf(CboMonth.SelectedIndex = 15, "March", CboMonth.Text))))
            oSheet.Cells(iStrow + 1, 4).VALUE = CompArr(CNAME)
            '--------------------- Import to OutWard
            Try
                ' Rows 8 to 12 are filled in this order: other outward, zero rated, nil/exempt,
                ' inward reverse charge, non-GST. Element z lands in column 5 + z, so element 1
                ' goes to column 6 and element 0 is never written.
                iStrow = 8
                iStcol = 5
                For z = 1 To OUTOtherArr.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = OUTOtherArr(z)
                Next
                iStrow += 1
                For z = 1 To OUTZeroRatedArr.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = OUTZeroRatedArr(z)
                Next
                iStrow += 1
                For z = 1 To OUTNilExmtRatedArr.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = OUTNilExmtRatedArr(z)
                Next
                iStrow += 1
                For z = 1 To INRevChrArr.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = INRevChrArr(z)
                Next
                iStrow += 1
                For z = 1 To OUTNonGSTArr.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = OUTNonGSTArr(z)
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Try
                iStrow = 67
                ' IStateArr(0) holds one label per entry: characters 1 to 50 give the supply type
                ' and characters 51 onward give the state name. IStateArr(z)(0) and (1) are the
                ' two amounts for that entry.
                For z = 1 To IStateArr.Count - 1
                    If iStrow > 104 Then Exit For
                    If z > 1 Then
                        ' After the first state, rows 67 to 103 are searched for the same state
                        ' name so its amounts add into the existing row; the search stops at the
                        ' first blank name cell, which is used when nothing matches. Row 104 holds
                        ' the totals.
                        iStrow = 104
                        For j = 67 To 103
                            If Len(oSheet.Cells(j, 1).VALUE) = 0 Then iStrow = j : Exit For
                            If oSheet.Cells(j, 1).VALUE = Mid(IStateArr(0)(z), 51).Trim Then iStrow = j : Exit For
                        Next
                    End If '------ End of Find row number
                    ' When rows 67 to 103 are all used by other states, the loop stops and any
                    ' remaining entries are dropped.
                    If iStrow > 103 Then Exit For
                    Dim col As Integer = 2
                    ' Unmatched types use columns 2 and 3; composition supplies use columns 4 and
                    ' 5; UIN supplies use columns 6 and 7.
                    Select Case Mid(IStateArr(0)(z), 1, 50).Trim
                        Case "Supplies made to Composition Taxable Persons" : col = 4
                        Case "Supplies made to UIN holders" : col = 6
                    End Select
                    oSheet.Cells(iStrow, 1).VALUE = Mid(IStateArr(0)(z), 51).Trim
                    ' Adding the cell's current Val lets several entries for one state accumulate.
                    ' For example, 500 written earlier plus a new 200 leaves 700.
                    oSheet.Cells(iStrow, col).VALUE = IStateArr(z)(0) + Val(oSheet.Cells(iStrow, col).VALUE)
                    oSheet.Cells(iStrow, col + 1).VALUE = IStateArr(z)(1) + Val(oSheet.Cells(iStrow, col + 1).VALUE)
                    '' for ToTAl
                    oSheet.Cells(104, col).VALUE = IStateArr(z)(0) + Val(oSheet.Cells(104, col).VALUE)
                    oSheet.Cells(104, col + 1).VALUE = IStateArr(z)(1) + Val(oSheet.Cells(104, col + 1).VALUE)
                    ' Only matters for the first entry, which writes row 67; later entries
                    ' overwrite iStrow through the search above.
                    iStrow += 1
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Try
                ' ITC rows 19 to 23 start at column 7. Their column sums go to row 27, and
                ' ineligible ITC in row 29 is not added to that total.
                iStrow = 19
                iStcol = 6
                For z = 1 To ITCImportGds.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = ITCImportGds(z)
                    TotArr(z) += ITCImportGds(z)
                Next
                iStrow += 1
                For z = 1 To ITCImportSer.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = ITCImportSer(z)
                    TotArr(z) += ITCImportSer(z)
                Next
                iStrow += 1
                For z = 1 To ITCRevCharge.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = ITCRevCharge(z)
                    TotArr(z) += ITCRevCharge(z)
                Next
                iStrow += 1
                For z = 1 To ITCFromISD.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = ITCFromISD(z)
                    TotArr(z) += ITCFromISD(z)
                Next
                iStrow += 1
                For z = 1 To ITCOther.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = ITCOther(z)
                    TotArr(z) += ITCOther(z)
                Next
                iStrow = 27
                For z = 1 To TotArr.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = TotArr(z)
                Next
                iStrow = 29
                For z = 1 To ITCIneligible.Length - 1
                    oSheet.Cells(iStrow, iStcol + z).VALUE = ITCIneligible(z)
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Try
                iStrow = 35
                iStcol = 9
                ' Element 2 goes to column 9 and element 1 to column 10, so the two values appear
                ' in swapped order in the sheet.
                oSheet.Cells(iStrow, iStcol).VALUE = TotNilGSTArr(2)
                oSheet.Cells(iStrow, iStcol + 1).VALUE = TotNilGSTArr(1)
                oSheet.Cells(iStrow + 1, iStcol).VALUE = TotNonGSTArr(2)
                oSheet.Cells(iStrow + 1, iStcol + 1).VALUE = TotNonGSTArr(1)
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

            Try
                ' Rows 46 to 49 each hold one column of the four outward arrays added together
                ' (elements 2 to 5); inward reverse charge goes separately into rows 51 to 54.
                oSheet.Cells(46, 2).VALUE = OUTOtherArr(2) + OUTZeroRatedArr(2) + OUTNilExmtRatedArr(2) + OUTNonGSTArr(2)
                oSheet.Cells(47, 2).VALUE = OUTOtherArr(3) + OUTZeroRatedArr(3) + OUTNilExmtRatedArr(3) + OUTNonGSTArr(3)
                oSheet.Cells(48, 2).VALUE = OUTOtherArr(4) + OUTZeroRatedArr(4) + OUTNilExmtRatedArr(4) + OUTNonGSTArr(4)
                oSheet.Cells(49, 2).VALUE = OUTOtherArr(5) + OUTZeroRatedArr(5) + OUTNilExmtRatedArr(5) + OUTNonGSTArr(5)
                oSheet.Cells(51, 2).VALUE = INRevChrArr(2)
                oSheet.Cells(52, 2).VALUE = INRevChrArr(3)
                oSheet.Cells(53, 2).VALUE = INRevChrArr(4)
                oSheet.Cells(54, 2).VALUE = INRevChrArr(5)
                ' Row 55 is row 43 minus row 44 in columns 3 to 6. Rows 43 and 44 are read from
                ' the sheet itself, so they depend on whatever the template or earlier writes put
                ' there.
                oSheet.Cells(55, 3).VALUE = Val(oSheet.Cells(43, 3).VALUE) - Val(oSheet.Cells(44, 3).VALUE)
                oSheet.Cells(55, 4).VALUE = Val(oSheet.Cells(43, 4).VALUE) - Val(oSheet.Cells(44, 4).VALUE)
                oSheet.Cells(55, 5).VALUE = Val(oSheet.Cells(43, 5).VALUE) - Val(oSheet.Cells(44, 5).VALUE)
                oSheet.Cells(55, 6).VALUE = Val(oSheet.Cells(43, 6).VALUE) - Val(oSheet.Cells(44, 6).VALUE)
                ' Row 56 is row 44 minus rows 46 to 48, floored at zero below. For example, 100
                ' minus 40, 50 and 40 gives -30, which is stored as 0.
                oSheet.Cells(56, 3).VALUE = Val(oSheet.Cells(44, 3).VALUE) - Val(oSheet.Cells(46, 3).VALUE) - Val(oSheet.Cells(47, 3).VALUE) - Val(oSheet.Cells(48, 3).VALUE)
                oSheet.Cells(56, 4).VALUE = Val(oSheet.Cells(44, 4).VALUE) - Val(oSheet.Cells(46, 4).VALUE) - Val(oSheet.Cells(47, 4).VALUE) - Val(oSheet.Cells(48, 4).VALUE)
                oSheet.Cells(56, 5).VALUE = Val(oSheet.Cells(44, 5).VALUE) - Val(oSheet.Cells(46, 5).VALUE) - Val(oSheet.Cells(47, 5).VALUE) - Val(oSheet.Cells(48, 5).VALUE)
                oSheet.Cells(56, 6).VALUE = Val(oSheet.Cells(44, 6).VALUE) - Val(oSheet.Cells(46, 6).VALUE) - Val(oSheet.Cells(47, 6).VALUE) - Val(oSheet.Cells(48, 6).VALUE)
                If oSheet.Cells(56, 3).VALUE < 0 Then oSheet.Cells(56, 3).VALUE = 0
                If oSheet.Cells(56, 4).VALUE < 0 Then oSheet.Cells(56, 4).VALUE = 0
                If oSheet.Cells(56, 5).VALUE < 0 Then oSheet.Cells(56, 5).VALUE = 0
                If oSheet.Cells(56, 6).VALUE < 0 Then oSheet.Cells(56, 6).VALUE = 0
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            '---------- Save File ---------
            Try
                ' The old file is removed so that SaveAs writes a fresh copy. A failed delete is
                ' ignored here, and a failing SaveAs then falls to the outer handler.
                If My.Computer.FileSystem.FileExists(GSTR3BNPath) Then
                    My.Computer.FileSystem.DeleteFile(GSTR3BNPath)
                End If
            Catch
            End Try


            oSheet.SaveAs(GSTR3BNPath)
            oWB.Close()
            oXL.Quit()
            ' SetExcelPath is tried once when no path is known. If the path is still blank, the
            ' report is saved but not opened.
            If ExcelPath.Trim = "" Then SetExcelPath()
            If ExcelPath.Trim <> "" Then
                ' The file name is wrapped in double quotes so that paths containing spaces reach
                ' Excel as one argument.
                Shell(ExcelPath & " " & Chr(34) & GSTR3BNPath & Chr(34), AppWinStyle.NormalFocus)
            End If


        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
            ' The nested Try ignores errors from Quit, so cleanup never raises a second error.
            Try : If oXL IsNot Nothing Then oXL.Quit()
            Catch : End Try
        End Try
        Return True
    End Function
#End Region

End Class
End Namespace
