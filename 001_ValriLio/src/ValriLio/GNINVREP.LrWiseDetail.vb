' Builds an HTML table as a string that lists the rows of TransArr by LR number and LR date, for a
' report on this form. When RScope is 1, rows that share the same LR number and date are first
' merged into one, their bale counts are summed, and a bale total is added. Any other RScope
' prints every row with supplier, invoice and customer details, and its totals row is taken from
' pgArr. The check boxes OptTransNm, ChkGSTIN and ChkPlace decide which columns and extra lines
' appear. At the end both ByRef lists are replaced with new empty ones.
Imports evriTia.SWTOOL.modFunction
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Office.Interop
Imports evriTia.GTOOL
Namespace ValriLio
Partial Public Class GNINVREP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each TransArr row is read by position: 1 is the serial, 17 the LR number, 18 the LR date, 25
    ''' the transporter, 4/5/6 the supplier with its GSTIN and place, 2 and 3 fill the invoice date
    ''' and number columns, 13 is the invoice amount, 7/8/9 the customer with its GSTIN and place,
    ''' and 27 the bales. ChkLastVal is the heading text, and a blank value prints
    ''' PrintModule.HtmlSpace(0) instead. pgArr must hold totals at indexes 5 and 8 when more than
    ''' one row is printed outside scope 1.
    ''' </summary>
    Private Function LrNoLrDateWiseDetail(ByRef TransArr As ArrayList, ByRef DataArr As ArrayList, ByVal FieldArr As Object, ByRef ChkLastVal As String, ByVal RScope As Integer, Optional ByRef pgArr() As Double = Nothing) As String
        ' The return value starts empty, so an empty TransArr gives back an empty string in either
        ' branch.
        LrNoLrDateWiseDetail = ""

        Dim n As Integer = 0
        ' Body and column-header cells pass this as the fifth TdStart argument, while the heading
        ' rows pass 2 instead.
        Dim w_char As Integer = 1
        Try
            ' Holds the sum of the merged bale counts, which is used only by the scope 1 totals
            ' row.
            Dim TDOccTotalBale As Decimal = 0
            '1- For TransporterWise,2- w/o Transporter means only LRWise SuppWise,3- Supp wise Only(No Trans)"
            If RScope = 1 Then

                Dim ResultArr As New ArrayList
                ' Kept in step with ResultArr: the key at index i belongs to ResultArr(i), so
                ' IndexOf on a key gives the row to update.
                Dim CheckLRArr As New ArrayList
                Dim L1 As Integer = 0
                For n = 0 To TransArr.Count - 1
                    ' The key is the LR number followed by the LR date. For example, two rows for
                    ' LR 45 on the same date with 3 and 5 bales become one entry with 8 bales.
                    L1 = CheckLRArr.IndexOf(TransArr(n)(17) & TransArr(n)(18))
                    If L1 = -1 Then
                        ' Supplier and customer are copied from the first row of each LR. Later
                        ' rows with the same key only add their bales.
                        ResultArr.Add({TransArr(n)(17), TransArr(n)(18), TransArr(n)(27), TransArr(n)(4), TransArr(n)(7)})
                        L1 = ResultArr.Count - 1
                        CheckLRArr.Add(TransArr(n)(17) & TransArr(n)(18))
                    Else
                        ' Val turns both values into numbers before they are added, so the stored
                        ' bale count becomes numeric even if it started as text.
                        ResultArr(L1)(2) = Val(ResultArr(L1)(2)) + Val(TransArr(n)(27))
                    End If
                Next n
                '25,27
                If ResultArr.Count > 0 Then
                    LrNoLrDateWiseDetail += "<table border=1 width=390 style=""border-collapse: collapse"" bordercolor=""#000000"">"
                    ' The second TdStart argument matches the table's column count here (5), and
                    ' it is 9 in the other branch's heading.
                    LrNoLrDateWiseDetail += "<tr height=25>" & TdStart(100, 5, 0, "L", 2, "Arial", "", True, False, False, 0, 0) + IIf(ChkLastVal.Trim = "", PrintModule.HtmlSpace(0), ChkLastVal) & TdEnd(True, True, False, False, True) + "</tr>"
                    LrNoLrDateWiseDetail += "<tr>"
                    LrNoLrDateWiseDetail += TdStart(20, 0, 0, "L", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "LR No." + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += TdStart(10, 0, 0, "L", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "LR Date" + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += TdStart(10, 0, 0, "R", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "Bales" + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += TdStart(30, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "Supplier" + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += TdStart(30, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "Customer" + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += "</tr>"

                    For n = 0 To ResultArr.Count - 1

                        LrNoLrDateWiseDetail += "<tr>"
                        LrNoLrDateWiseDetail += TdStart(20, 0, 0, "L", w_char, "Arial", "", True, False, False, 0, 0) + ResultArr(n)(0).ToString + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(10, 0, 0, "L", w_char, "Arial", "", False, False, False, 0, 0) + ResultArr(n)(1).ToString + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(10, 0, 0, "R", w_char, "Arial", "", False, False, False, 0, 0) + ResultArr(n)(2).ToString + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(30, 0, 0, "VTL", w_char, "Arial", "", False, False, False, 0, 0) + ResultArr(n)(3).ToString + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(30, 0, 0, "VTL", w_char, "Arial", "", False, False, False, 0, 0) + ResultArr(n)(4).ToString + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += "</tr>"
                        ' The cell value is converted implicitly to Decimal for the running total.
                        TDOccTotalBale += ResultArr(n)(2)
                    Next n
                    ' The totals row is shown only for two or more LRs, because with one LR it
                    ' would repeat that row's bales.
                    If ResultArr.Count > 1 Then
                        LrNoLrDateWiseDetail += "<tr>"
                        ' This cell passes 2 where the other cells pass 0, and the row then adds
                        ' three single cells. The bale total sits in the second cell, in line with
                        ' the Bales header.
                        LrNoLrDateWiseDetail += TdStart(30, 2, 0, "L", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "Transport Totals" + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(10, 0, 0, "R", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + TDOccTotalBale.ToString + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(30, 0, 0, "R", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(30, 0, 0, "R", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += "</tr>"
                    End If
                    LrNoLrDateWiseDetail += "</table>"
                End If

            Else

                ' This variable is reused to build first the supplier cell text and then the
                ' customer cell text for each row.
                Dim strSUP As String = ""
                If TransArr.Count > 0 Then
                    LrNoLrDateWiseDetail += "<table border=1 width=690 style=""border-collapse: collapse"" bordercolor=""#000000"">"

                    ' When OptTransNm is checked, the heading row appears and the Transporter
                    ' column is left out. When it is unchecked, each row shows its own transporter
                    ' instead.
                    If OptTransNm.Checked Then
                        LrNoLrDateWiseDetail += "<tr height=25>" & TdStart(100, 9, 0, "L", 2, "Arial", "", True, False, False, 0, 0) + IIf(ChkLastVal.Trim = "", PrintModule.HtmlSpace(0), ChkLastVal) & TdEnd(True, True, False, False, True) + "</tr>"
                    End If
                    LrNoLrDateWiseDetail += "<tr>"
                    LrNoLrDateWiseDetail += TdStart(3, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "Sr. No." + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += TdStart(5, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "LR No." + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += TdStart(3, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "LR Date" + TdEnd(True, True, False, False, True)
                    If Not OptTransNm.Checked Then
                        LrNoLrDateWiseDetail += TdStart(15, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "Transporter" + TdEnd(True, True, False, False, True)
                    End If
                    LrNoLrDateWiseDetail += TdStart(15, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "Supplier" + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += TdStart(5, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "Invoice Date" + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += TdStart(5, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "Invoice No." + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += TdStart(8, 0, 0, "VTR", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "Invoice Amount" + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += TdStart(15, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "Customer" + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += TdStart(8, 0, 0, "VTR", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "No. of bales" + TdEnd(True, True, False, False, True)
                    LrNoLrDateWiseDetail += "</tr>"
                    ' One table row is written for each TransArr entry, with no merging, so the
                    ' same LR number can appear on several rows.
                    For n = 0 To TransArr.Count - 1

                        LrNoLrDateWiseDetail += "<tr>"
                        LrNoLrDateWiseDetail += TdStart(3, 0, 0, "VTL", w_char, "Arial", "", False, False, False, 0, 0) + TransArr(n)(1) + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(5, 0, 0, "VTL", w_char, "Arial", "", False, False, False, 0, 0) + TransArr(n)(17) + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(3, 0, 0, "VTL", w_char, "Arial", "", False, False, False, 0, 0) + TransArr(n)(18) + TdEnd(True, True, False, False, True)
                        If Not OptTransNm.Checked Then
                            LrNoLrDateWiseDetail += TdStart(15, 0, 0, "VTL", w_char, "Arial", "", False, False, False, 0, 0) + TransArr(n)(25).ToString + TdEnd(True, True, False, False, True)
                        End If
                        ' The GSTIN and place lines are added only when their check box is ticked,
                        ' and a <br> is placed before each one only if it is not blank. For
                        ' example, with both boxes ticked, supplier "A", a blank GSTIN and place
                        ' "P" give "A<br>P".
                        strSUP = TransArr(n)(4)
                        strSUP += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(n)(5)) <> "", "<br>", "") & TransArr(n)(5), "")
                        strSUP += IIf(ChkPlace.Checked, IIf(Trim(TransArr(n)(6)) <> "", "<br>", "") & TransArr(n)(6), "")
                        LrNoLrDateWiseDetail += TdStart(15, 0, 0, "VTL", w_char, "Arial", "", False, False, False, 0, 0) + strSUP + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(5, 0, 0, "VTL", w_char, "Arial", "", False, False, False, 0, 0) + TransArr(n)(2) + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(5, 0, 0, "VTL", w_char, "Arial", "", False, False, False, 0, 0) + TransArr(n)(3) + TdEnd(True, True, False, False, True)
                        ' The amount is formatted with a fixed picture through plbs.Transform and
                        ' trimmed before it goes into the cell.
                        LrNoLrDateWiseDetail += TdStart(8, 0, 0, "VTR", w_char, "Arial", "", False, False, False, 0, 0) + plbs.Transform(TransArr(n)(13), "999999999999.99").Trim + TdEnd(True, True, False, False, True)
                        strSUP = TransArr(n)(7)
                        strSUP += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(n)(8)) <> "", "<br>", "") & TransArr(n)(8), "")
                        strSUP += IIf(ChkPlace.Checked, IIf(Trim(TransArr(n)(9)) <> "", "<br>", "") & TransArr(n)(9), "")
                        LrNoLrDateWiseDetail += TdStart(15, 0, 0, "VTL", w_char, "Arial", "", False, False, False, 0, 0) + strSUP + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(8, 0, 0, "VTR", w_char, "Arial", "", False, False, False, 0, 0) + TransArr(n)(27).ToString + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += "</tr>"
                    Next n
                    ' These totals are not summed here: the invoice amount comes from pgArr(5) and
                    ' the bales from pgArr(8), as the caller filled them in.
                    If TransArr.Count > 1 Then
                        LrNoLrDateWiseDetail += "<tr>"
                        LrNoLrDateWiseDetail += TdStart(3, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(5, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(3, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True)
                        ' This conditional cell keeps the totals row the same width as the header
                        ' when the Transporter column is shown.
                        If Not OptTransNm.Checked Then
                            LrNoLrDateWiseDetail += TdStart(15, 0, 0, "L", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True)
                        End If
                        LrNoLrDateWiseDetail += TdStart(15, 0, 0, "L", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(5, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(5, 0, 0, "VTL", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(8, 0, 0, "VTR", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + plbs.Transform(pgArr(5), "999999999999.99").Trim + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(15, 0, 0, "L", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += TdStart(8, 0, 0, "R", w_char, "Arial", "E6E6E6", False, False, False, 0, 0) + pgArr(8).ToString.Trim + TdEnd(True, True, False, False, True)
                        LrNoLrDateWiseDetail += "</tr>"
                    End If
                    LrNoLrDateWiseDetail += "</table>"
                End If

            End If

        Catch ex As Exception
            ' On any exception a message box appears, and whatever HTML was built up to that point
            ' is still returned.
            MsgBox(Err.Description, , "1")
        End Try

        ' Because both parameters are ByRef, the caller's variables now point to fresh empty
        ' lists. The old list objects are not cleared; they are only replaced.
        DataArr = New ArrayList
        TransArr = New ArrayList

        ' The result is the concatenated markup for one table, or an empty string if there were no
        ' rows.
        Return LrNoLrDateWiseDetail

    End Function

End Class
End Namespace
