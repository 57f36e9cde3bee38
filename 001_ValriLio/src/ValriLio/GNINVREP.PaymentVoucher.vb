' Builds one HTML table for a payment-voucher report from voucher rows the caller has collected,
' and returns it as a string. RScope 1 gives one row per voucher with invoice counts. RScope 2
' gives each voucher row followed by one row per invoice settled against it. Form checkboxes and
' option buttons choose the party columns, the extra party details and the heading line. Running
' totals come in through pgArr, and optional group totals come in through pGroupTotArr. After
' rendering, the method resets the caller's row lists and passes pgArr to afill, so the caller can
' start collecting the next block.
Imports System.Data.SqlClient
Namespace ValriLio
Partial Public Class GNINVREP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the HTML for one block. TransArr holds late-bound voucher rows: index 0 is the date,
    ''' 1 the voucher number, 2 to 4 and 5 to 7 are name, GSTIN and place for the two parties, 10,
    ''' 11, 13, 14 and 20 are amounts, and 16 is the list of invoice entries. TransArr, DataArr and
    ''' pgArr are ByRef because the method replaces or resets them for the caller.
    ''' </summary>
    Private Function PaymentVoucherDetail(ByRef TransArr As ArrayList, ByRef DataArr As ArrayList, FieldArr As Object, ByRef ChkLastVal As String, TableInfo As Object, RScope As Integer, ByRef pgArr() As Double, Optional pGroupTotArr() As Double = Nothing) As String
        ' The HTML is appended here in order. Whatever has been built so far is still returned if
        ' an exception stops the build partway.
        Dim TransStr As String = ""
        Dim i As Integer = 0
        ' Every header, data and total cell uses this size. Only the heading line passes its own
        ' size of 2.
        Dim Tdfsize As Integer = 1

        Try
            Dim AddStr As String = ""
            ' With no voucher rows the method returns an empty string. In that case TransArr,
            ' DataArr and pgArr are left untouched, so totals keep building until a non-empty
            ' block is rendered.
            If TransArr.Count > 0 Then
                ' Only 1 (summary) and 2 (detail) produce a table. Any other value returns an
                ' empty string, but the row lists and pgArr are still reset below.
                Select Case RScope
                    Case 1
                        TransStr = TransStr & "<table border=1 width=690 style=""border-collapse: collapse"" bordercolor=""#000000"">"
                        'This is For Add Last Line In Print
                        If Not OptDateSup.Checked And Not OptDateCust.Checked Then
                            ' The heading is shown unless either date-wise option is chosen. If it
                            ' contains "<br>" in any letter case, it is split into a shaded first
                            ' row and a plain second row, and the 4 characters of the tag are
                            ' skipped. For example, "North<BR>March" gives index 5, so the rows
                            ' read "North" and "March". The 9 matches the nine columns of the
                            ' Supplier/Customer layout.
                            If ChkLastVal.ToLower.IndexOf("<br>") > -1 Then
                                TransStr = TransStr & "<tr height=25>" & TdStart(100, 9, 0, "L", 2, "Arial", "E6E6E6", True, False, False) & ChkLastVal.Substring(0, ChkLastVal.ToLower.IndexOf("<br>")) & TdEnd(True, True, False, False, True) & "</tr>"
                                TransStr = TransStr & "<tr height=25>" & TdStart(100, 9, 0, "L", 2, "Arial", "", True, False, False) & ChkLastVal.Substring(ChkLastVal.ToLower.IndexOf("<br>") + 4) & TdEnd(True, True, False, False, True) & "</tr>"
                            Else
                                ' A blank heading is replaced by HtmlSpace(0), so the row still
                                ' shows its fixed height of 25 instead of collapsing.
                                TransStr = TransStr & "<tr height=25>" & TdStart(100, 9, 0, "L", 2, "Arial", "", True, False, False) & IIf(ChkLastVal.Trim = "", HtmlSpace(0), ChkLastVal) & TdEnd(True, True, False, False, True) & "</tr>"
                            End If
                        End If
                        ' Header cells are shaded E6E6E6, the same shade used later for total
                        ' rows, so headers and totals look alike.
                        TransStr = TransStr & "<tr>" & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Date" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Voucher#" & TdEnd(True, True, False, False, True)
                        ' Either party-name option gives a single party column, eight columns in
                        ' all. Otherwise Supplier and Customer get separate columns, nine in all.
                        ' Data rows and total rows below must follow this same branch, or the
                        ' cells will not line up under the headers.
                        If OptSupp.Checked Or OptCustNm.Checked Then
                            TransStr = TransStr & TdStart(25, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & IIf(OptCustNm.Checked, "Party Name", "Party Name") & TdEnd(True, True, False, False, True)
                        Else
                            TransStr = TransStr & TdStart(15, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Supplier" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(15, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Customer" & TdEnd(True, True, False, False, True)
                        End If
                        ' The four amount headers map to row indexes 20, 11, 10 and 13 in that
                        ' order, and to pgArr indexes 6, 1, 0 and 3 in the total rows.
                        TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Received Amount" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Total Charges" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Invoice Cleared Amount" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Invoice due Amount" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(5, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "No. of Invoices" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & "</tr>"
                        ' One table row is written for each voucher in TransArr, in list order. No
                        ' sorting or grouping happens here.
                        For i = 0 To TransArr.Count - 1
                            TransStr = TransStr & "<tr>"
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & TransArr(i)(0) & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & TransArr(i)(1) & TdEnd(True, True, False, False, True)
                            ' With OptCustNm, the single party column shows fields 2 to 4. With
                            ' OptSupp, it shows fields 5 to 7.
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                If OptCustNm.Checked Then
                                    AddStr = TransArr(i)(2)
                                    ' GSTIN and place are each added only when their checkbox is
                                    ' ticked. A "<br>" goes in front of each one only if that
                                    ' value is not blank after trimming. For example, name "A",
                                    ' GSTIN "X" and a blank place with both boxes ticked gives
                                    ' "A<br>X" with no trailing break.
                                    AddStr = AddStr & IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(3)) <> "", "<br>", "") & TransArr(i)(3), "")
                                    AddStr = AddStr & IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(4)) <> "", "<br>", "") & TransArr(i)(4), "")
                                Else
                                    AddStr = TransArr(i)(5)
                                    AddStr = AddStr & IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(6)) <> "", "<br>", "") & TransArr(i)(6), "")
                                    AddStr = AddStr & IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(7)) <> "", "<br>", "") & TransArr(i)(7), "")
                                End If
                                TransStr = TransStr & TdStart(20, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & AddStr & TdEnd(True, True, False, False, True)
                            Else
                                ' In the two-column layout, fields 2 to 4 fill the Supplier column
                                ' and fields 5 to 7 fill the Customer column. Each is built by the
                                ' same GSTIN and place rules.
                                AddStr = TransArr(i)(2)
                                AddStr = AddStr & IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(3)) <> "", "<br>", "") & TransArr(i)(3), "")
                                AddStr = AddStr & IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(4)) <> "", "<br>", "") & TransArr(i)(4), "")
                                TransStr = TransStr & TdStart(15, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & AddStr & TdEnd(True, True, False, False, True)
                                AddStr = TransArr(i)(5)
                                AddStr = AddStr & IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(6)) <> "", "<br>", "") & TransArr(i)(6), "")
                                AddStr = AddStr & IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(7)) <> "", "<br>", "") & TransArr(i)(7), "")
                                TransStr = TransStr & TdStart(15, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & AddStr & TdEnd(True, True, False, False, True)
                            End If
                            ' Each amount is formatted with a twelve-digit mask and then trimmed,
                            ' so the padding Transform adds does not shift the right-aligned cell
                            ' text.
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(20), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(11), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(10), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(13), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            ' This shows how many invoice entries the voucher carries, which is
                            ' the Count of the collection at index 16. It is the same collection
                            ' that RScope 2 expands into sub-rows.
                            TransStr = TransStr & TdStart(5, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & TransArr(i)(16).Count.ToString & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & "</tr>"
                        Next i
                        ' A totals row is added only when there are two or more vouchers. With a
                        ' single voucher, the total would just repeat that voucher's own figures.
                        If TransArr.Count > 1 Then
                            TransStr = TransStr & "<tr>"
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                ' The Total label sits in the party column, so the amount totals
                                ' below line up under their own headers in both layouts.
                                TransStr = TransStr & TdStart(20, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Total" & TdEnd(True, True, False, False, True)
                            Else
                                TransStr = TransStr & TdStart(15, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Total" & TdEnd(True, True, False, False, True)
                                TransStr = TransStr & TdStart(15, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            End If
                            ' These are the running totals from the caller, in the order received,
                            ' charges, cleared and due. They are printed as they are and not
                            ' recomputed from the rows above.
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & Transform(pgArr(6), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & Transform(pgArr(1), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & Transform(pgArr(0), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & Transform(pgArr(3), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            ' The invoice-count column has no total, so a blank shaded cell keeps
                            ' the row at full width.
                            TransStr = TransStr & TdStart(5, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & "</tr>"
                        End If
                        ' The group-total row is written only when the caller passes pGroupTotArr.
                        ' The number of vouchers does not matter. It reads the same indexes 6, 1,
                        ' 0 and 3 as the page totals.
                        If Not IsNothing(pGroupTotArr) Then
                            TransStr = TransStr & "<tr>"
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                ' Like the Total row, this label sits in the party column so the
                                ' group amounts stay aligned with their headers.
                                TransStr = TransStr & TdStart(20, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Group's Total" & TdEnd(True, True, False, False, True)
                            Else
                                TransStr = TransStr & TdStart(15, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Group's Total" & TdEnd(True, True, False, False, True)
                                TransStr = TransStr & TdStart(15, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            End If
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & Transform(pGroupTotArr(6), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & Transform(pGroupTotArr(1), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & Transform(pGroupTotArr(0), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & Transform(pGroupTotArr(3), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(5, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & "</tr>"
                        End If

                        ' Only RScope 1 can add a group-total row before the table is closed.
                        ' RScope 2 ignores pGroupTotArr.
                        TransStr = TransStr & "</table>"
                    ' The detail layout always has ten columns: one party column, the received
                    ' amount, then six invoice columns that the sub-rows fill in.
                    Case 2
                        TransStr = TransStr & "<table border=1 width=690 style=""border-collapse: collapse"" bordercolor=""#000000"">"
                        'This is For Add Last Line In Print
                        If Not OptDateSup.Checked Then
                            ' The heading is hidden only for OptDateSup, not for OptDateCust. It
                            ' is never split on "<br>", and the 10 matches the ten detail columns.
                            TransStr = TransStr & "<tr height=25>" & TdStart(100, 10, 0, "L", 2, "Arial", "", True, False, False) & IIf(ChkLastVal.Trim = "", HtmlSpace(0), ChkLastVal) & TdEnd(True, True, False, False, True) & "</tr>"
                        End If

                        TransStr = TransStr & "<tr>" & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Date" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Voucher#" & TdEnd(True, True, False, False, True)
                        ' The party label depends only on OptCustNm. The party value below is
                        ' chosen by the same flag.
                        TransStr = TransStr & TdStart(20, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & IIf(OptCustNm.Checked, "Supplier", "Customer") & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Received Amount" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Invoice Date" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Invoice#" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Invoice Amount" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Total Charges" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Invoice Cleared Amount" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "Due Amount" & TdEnd(True, True, False, False, True)
                        TransStr = TransStr & "</tr>"
                        For i = 0 To TransArr.Count - 1
                            TransStr = TransStr & "<tr>"
                            ' Each voucher gets a summary row first. Its invoice date and number
                            ' cells stay empty because those belong to the sub-rows.
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & TransArr(i)(0) & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & TransArr(i)(1) & TdEnd(True, True, False, False, True)
                            ' As in RScope 1, OptCustNm selects fields 2 to 4 and anything else
                            ' selects fields 5 to 7.
                            If OptCustNm.Checked Then
                                AddStr = TransArr(i)(2)
                                AddStr = AddStr & IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(3)) <> "", "<br>", "") & TransArr(i)(3), "")
                                AddStr = AddStr & IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(4)) <> "", "<br>", "") & TransArr(i)(4), "")
                            Else
                                AddStr = TransArr(i)(5)
                                AddStr = AddStr & IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(6)) <> "", "<br>", "") & TransArr(i)(6), "")
                                AddStr = AddStr & IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(7)) <> "", "<br>", "") & TransArr(i)(7), "")
                            End If
                            TransStr = TransStr & TdStart(20, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & AddStr & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(20), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            ' On the voucher row, the Invoice Amount column shows index 14, and
                            ' the Due Amount cell is left blank. Due amounts appear only on the
                            ' invoice sub-rows.
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(14), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(11), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(10), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & "</tr>"
                            Dim pkArr(3) As Double
                            ' Each entry in the collection at index 16 becomes its own row. If the
                            ' collection is empty, the voucher is shown with no sub-rows.
                            For l As Integer = 0 To TransArr(i)(16).Count - 1
                                TransStr = TransStr & "<tr>"
                                ' Four blank cells push each invoice entry under the six invoice
                                ' headers, so it reads as belonging to the voucher row above.
                                TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & "" & TdEnd(True, True, False, False, True)
                                TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & "" & TdEnd(True, True, False, False, True)
                                TransStr = TransStr & TdStart(20, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & "" & TdEnd(True, True, False, False, True)
                                TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & "" & TdEnd(True, True, False, False, True)
                                ' From each invoice entry, the cells show item 1 (date), item 2
                                ' (number), then items 3, 6, 5 and 8 as amount, charges, cleared
                                ' and due. The indexes are late-bound, so an entry that is too
                                ' short raises an error that the Catch below reports.
                                TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & TransArr(i)(16)(l)(1) & TdEnd(True, True, False, False, True)
                                TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "", False, False, False) & TransArr(i)(16)(l)(2) & TdEnd(True, True, False, False, True)
                                TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(16)(l)(3), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                                TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(16)(l)(6), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                                TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(16)(l)(5), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                                TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "", False, False, False) & Transform(TransArr(i)(16)(l)(8), "999999999999.99").Trim & TdEnd(True, True, False, False, True)
                                TransStr = TransStr & "</tr>"
                            Next
                        Next i
                        ' As in RScope 1, the totals row needs at least two vouchers. It carries
                        ' received (pgArr 6), charges (1) and cleared (0). The due and
                        ' invoice-amount columns have no total here.
                        If TransArr.Count > 1 Then
                            TransStr = TransStr & "<tr>"
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(20, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & Transform(pgArr(6), "999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(5, 0, 0, "VTL", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & Transform(pgArr(1), "999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & Transform(pgArr(0), "999999999.99").Trim & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & TdStart(8, 0, 0, "VTR", Tdfsize, "Arial", "E6E6E6", False, False, False) & "" & TdEnd(True, True, False, False, True)
                            TransStr = TransStr & "</tr>"
                        End If
                        TransStr = TransStr & "</table>"
                End Select
                ' The lists are replaced, not cleared. Because TransArr and DataArr are ByRef, the
                ' caller's variables now point at new empty lists, and any other reference to the
                ' old lists keeps the old rows.
                DataArr = New ArrayList
                TransArr = New ArrayList
                ' pgArr is passed to afill with 0 only after the totals have been printed. The
                ' order matters: doing it earlier would print the reset values instead of the
                ' block's totals.
                afill(pgArr, 0)
            End If
        Catch ex As Exception
            ' Any error, such as a bad index on a late-bound row, is shown to the user in a
            ' message box and not rethrown. When that happens, the lists are not reset and pgArr
            ' is not passed to afill.
            MsgBox(Err.Description)
        End Try
        ' After an error this may be an unfinished table with no closing tag, and the caller
        ' receives it like any other result.
        Return TransStr
    End Function

End Class
End Namespace
