' Builds one HTML table for a supplier- or customer-wise invoice report from rows the caller has
' already collected in TransArr, and returns it as a string. Form controls choose the columns and
' the grouping, and RScope chooses between one row per invoice (1) and item-level detail drawn
' from a nested list in each invoice row (2). Running totals arrive through pgArr and the optional
' pGroupTotArr, and the function only prints them. After a non-empty build it empties the caller's
' TransArr and DataArr and clears pgArr through the ByRef parameters, so the next group starts
' fresh. Errors show a message box and the function returns the HTML built up to that point.
Imports mySWTOOL.PLBASE2
Imports myGTOOL.MergePdf
Imports ValriLio.GlobFun
Namespace ValriLio
Partial Public Class GNINVREP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "" when TransArr is empty. ChkLastVal supplies the heading row, and its text is
    ''' split into two heading rows at the first "&lt;br&gt;" in RScope 1. pgArr and pGroupTotArr
    ''' are read by index, so the caller must fill the slots each layout prints: 2–5, 10 and 11 for
    ''' RScope 1, and 0–5 for RScope 2.
    ''' </summary>
    Private Function SupplierCustomerWiseDetail(ByRef TransArr As ArrayList, ByRef DataArr As ArrayList, ByVal FieldArr As Object, ByRef ChkLastVal As String, ByVal TableInfo As Object, ByVal RScope As Integer, ByRef pgArr() As Double, Optional ByVal pGroupTotArr() As Double = Nothing) As String
        SupplierCustomerWiseDetail = "" : Dim OutStr As String = ""

        Dim RecCnt As Integer = 0
        ' i is never changed, so every body cell passes 1 in the same TdStart position where the
        ' heading rows pass 2.
        Dim i As Integer = 1
        Try

            ' Reused for each party cell: the name, then optional GSTIN and place lines joined
            ' with "<br>".
            Dim tempBilledAddress As String = ""
            ' With no rows, no table is built and the caller's arrays and totals are left as they
            ' are.
            If TransArr.Count > 0 Then
                ' An RScope other than 1 or 2 builds nothing, but it still reaches the reset at
                ' the end, so the caller's arrays are emptied anyway.
                Select Case RScope
                    Case 1
                        ' tColSpan counts the table's columns so the heading cells span the full
                        ' width. The base 4 covers Sr. No., Invoice No., Invoice Date and Invoice
                        ' Amount, and the final +1 covers Commission. Example: OptSupp plus only
                        ' ChkSDate and ChkGoodsAmt gives 4+1+1+1+1 = 8, which matches the 8 header
                        ' cells. A column added to the rows must also be counted here.
                        Dim tColSpan As Integer = 4
                        ' Party mode (supplier or customer name) shows one party column; otherwise
                        ' Supplier and Customer each get a column.
                        tColSpan += IIf(OptSupp.Checked Or OptCustNm.Checked, 1, 2)
                        tColSpan += IIf(ChkSDate.Checked, 1, 0)
                        tColSpan += IIf(ChkGoodsAmt.Checked, 1, 0)
                        tColSpan += IIf(ChkTotTax.Checked, 1, 0)
                        tColSpan += IIf(ChkTotCharge.Checked, 1, 0)
                        tColSpan += IIf(ChkLRNo.Checked, 1, 0)
                        tColSpan += IIf(ChkLRDate.Checked, 1, 0)
                        tColSpan += IIf(ChkTraNm.Checked, 1, 0)
                        tColSpan += 1

                        OutStr &= "<table border=1 width=690 style=""border-collapse: collapse"" bordercolor=""#000000"">"
                        ' The heading rows appear only in party mode, where ChkLastVal holds the
                        ' current group's label.
                        If OptSupp.Checked Or OptCustNm.Checked Then
                            ' The search runs on a lowercased copy, so "<BR>" also splits. The
                            ' text before the marker goes in a shaded row, and the text after it
                            ' (+4 skips the four marker characters) goes in a plain row. Example:
                            ' "ABC<br>Pune" gives "ABC", then "Pune".
                            If ChkLastVal.ToLower.IndexOf("<br>") > -1 Then
                                OutStr += "<tr height=25>" & TdStart(100, tColSpan, 0, "L", 2, "Arial", "E6E6E6", True) + ChkLastVal.Substring(0, ChkLastVal.ToLower.IndexOf("<br>")) & TdEnd() + "</tr>"
                                OutStr += "<tr height=25>" & TdStart(100, tColSpan, 0, "L", 2, "Arial", "", True) + ChkLastVal.Substring(ChkLastVal.ToLower.IndexOf("<br>") + 4) & TdEnd() + "</tr>"
                            Else
                                ' A blank heading is replaced by PrintModule.HtmlSpace rather than
                                ' being left as an empty cell.
                                OutStr += "<tr height=25>" & TdStart(100, tColSpan, 0, "L", 2, "Arial", "", True) + IIf(ChkLastVal.Trim = "", PrintModule.HtmlSpace, ChkLastVal) & TdEnd() + "</tr>"
                            End If
                        End If
                        ' The header cells, the data cells and both total rows must be added in
                        ' the same order and under the same conditions, or the columns shift under
                        ' the wrong headings.
                        OutStr &= "<tr>"
                        If ChkSDate.Checked Then OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Date" + TdEnd()
                        OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Sr. No." + TdEnd()
                        OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Invoice No." + TdEnd()
                        OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Invoice Date" + TdEnd()
                        If OptSupp.Checked Or OptCustNm.Checked Then
                            ' Both IIf branches give the same label, so the heading reads "Party
                            ' Name" whether the grouping is by supplier or by customer.
                            OutStr += TdStart(20, 0, 0, "VTL", i, "Arial", "E6E6E6") + IIf(OptCustNm.Checked, "Party Name", "Party Name") + TdEnd()
                        Else
                            OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Supplier" + TdEnd()
                            OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Customer" + TdEnd()
                        End If
                        If ChkGoodsAmt.Checked Then OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Goods Amount" + TdEnd()
                        If ChkTotTax.Checked Then OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Total Tax" + TdEnd()
                        If ChkTotCharge.Checked Then OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Additional Charges" + TdEnd()
                        OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Invoice Amount" + TdEnd()
                        OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Commission" + TdEnd()
                        If ChkLRNo.Checked Then OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "LR No." + TdEnd()
                        If ChkLRDate.Checked Then OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "LR Date" + TdEnd()
                        If ChkTraNm.Checked Then OutStr += TdStart(10, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Transporter Name" + TdEnd()
                        OutStr &= "</tr>"
                        'Show Data
                        For RecCnt = 0 To TransArr.Count - 1
                            ' Each TransArr entry is itself an indexable row. Its fields are
                            ' reached through late-bound indexing on Object, so a missing index
                            ' fails only at run time and lands in the Catch.
                            OutStr &= "<tr>"
                            If ChkSDate.Checked Then OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(0) + TdEnd()
                            OutStr += TdStart(03, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(1) + TdEnd()
                            ' Index 3 goes under Invoice No. and index 2 under Invoice Date, the
                            ' reverse of their index order. RScope 2 keeps the same pairing.
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(3) + TdEnd()
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(2) + TdEnd()
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                ' Indices 4–6 (name, GSTIN, place) fill the party cell when
                                ' OptCustNm is checked, and indices 7–9 fill it otherwise. The
                                ' two-column layout uses 4–6 for Supplier and 7–9 for Customer.
                                If OptCustNm.Checked Then
                                    tempBilledAddress = TransArr(RecCnt)(4)
                                    ' A "<br>" goes in only when the trimmed value is non-blank,
                                    ' so an empty GSTIN adds no blank line. Example: with both
                                    ' boxes checked, name "ABC", GSTIN "" and place "Pune" give
                                    ' "ABC<br>Pune".
                                    tempBilledAddress += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(RecCnt)(5)) <> "", "<br>", "") & TransArr(RecCnt)(5), "")
                                    tempBilledAddress += IIf(ChkPlace.Checked, IIf(Trim(TransArr(RecCnt)(6)) <> "", "<br>", "") & TransArr(RecCnt)(6), "")
                                Else
                                    tempBilledAddress = TransArr(RecCnt)(7)
                                    tempBilledAddress += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(RecCnt)(8)) <> "", "<br>", "") & TransArr(RecCnt)(8), "")
                                    tempBilledAddress += IIf(ChkPlace.Checked, IIf(Trim(TransArr(RecCnt)(9)) <> "", "<br>", "") & TransArr(RecCnt)(9), "")
                                End If
                                OutStr += TdStart(20, 0, 0, "VTL", i, "Arial") + tempBilledAddress + TdEnd()
                            Else
                                tempBilledAddress = TransArr(RecCnt)(4)
                                tempBilledAddress += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(RecCnt)(5)) <> "", "<br>", "") & TransArr(RecCnt)(5), "")
                                tempBilledAddress += IIf(ChkPlace.Checked, IIf(Trim(TransArr(RecCnt)(6)) <> "", "<br>", "") & TransArr(RecCnt)(6), "")
                                OutStr += TdStart(15, 0, 0, "VTL", i, "Arial") + tempBilledAddress + TdEnd()
                                tempBilledAddress = TransArr(RecCnt)(7)
                                tempBilledAddress += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(RecCnt)(8)) <> "", "<br>", "") & TransArr(RecCnt)(8), "")
                                tempBilledAddress += IIf(ChkPlace.Checked, IIf(Trim(TransArr(RecCnt)(9)) <> "", "<br>", "") & TransArr(RecCnt)(9), "")
                                OutStr += TdStart(15, 0, 0, "VTL", i, "Arial") + tempBilledAddress + TdEnd()
                            End If
                            ' Amounts pass through plbs.Transform with a twelve-digit, two-decimal
                            ' picture and are trimmed before they go into the cell. Indices 10–13
                            ' are goods amount, tax, charges and invoice amount, in header order.
                            If ChkGoodsAmt.Checked Then OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(10), "999999999999.99").Trim + TdEnd()
                            If ChkTotTax.Checked Then OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(11), "999999999999.99").Trim + TdEnd()
                            If ChkTotCharge.Checked Then OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(12), "999999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(13), "999999999999.99").Trim + TdEnd()
                            ' Commission comes from index 31, well past the other fields, and is
                            ' always printed.
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(31), "999999999999.99").Trim + TdEnd()
                            ' LR number (17), LR date (18) and transporter (25) appear only when
                            ' their checkboxes are on.
                            If ChkLRNo.Checked Then OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(17) + TdEnd()
                            If ChkLRDate.Checked Then OutStr += TdStart(03, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(18) + TdEnd()
                            If ChkTraNm.Checked Then OutStr += TdStart(10, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(25) + TdEnd()
                            OutStr &= "</tr>"
                        Next

                        ' The total row appears only for two or more invoices, because with one
                        ' invoice it would repeat that invoice's own figures. Its blank cells pad
                        ' the leading columns so the totals line up under the amount headers.
                        If TransArr.Count > 1 Then
                            OutStr &= "<tr>"
                            If ChkSDate.Checked Then OutStr += TdStart(05, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(03, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(05, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(05, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                OutStr += TdStart(20, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                            Else
                                OutStr += TdStart(15, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                                OutStr += TdStart(15, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                            End If
                            ' pgArr slots 2, 3, 4 and 5 go under Goods Amount, Total Tax,
                            ' Additional Charges and Invoice Amount.
                            If ChkGoodsAmt.Checked Then OutStr += TdStart(08, 0, 0, "R", i, "Arial", "E6E6E6") + plbs.Transform(pgArr(2), "999999999999.99").Trim + TdEnd()
                            If ChkTotTax.Checked Then OutStr += TdStart(08, 0, 0, "R", i, "Arial", "E6E6E6") + plbs.Transform(pgArr(3), "999999999999.99").Trim + TdEnd()
                            If ChkTotCharge.Checked Then OutStr += TdStart(08, 0, 0, "R", i, "Arial", "E6E6E6") + plbs.Transform(pgArr(4), "999999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "R", i, "Arial", "E6E6E6") + plbs.Transform(pgArr(5), "999999999999.99").Trim + TdEnd()
                            ' The commission total is the sum of two slots. Example: pgArr(10) =
                            ' 120.50 and pgArr(11) = 30.00 print 150.50.
                            OutStr += TdStart(08, 0, 0, "R", i, "Arial", "E6E6E6") + plbs.Transform(pgArr(10) + pgArr(11), "999999999999.99").Trim + TdEnd()

                            If ChkLRNo.Checked Then OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            If ChkLRDate.Checked Then OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            If ChkTraNm.Checked Then OutStr += TdStart(10, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr &= "</tr>"
                        End If
                        'show Group Total
                        If Not IsNothing(pGroupTotArr) Then
                            ' The group total row is printed only when the caller passes
                            ' pGroupTotArr. It uses the same slots as the total row above and puts
                            ' its label in the first party column.
                            OutStr &= "<tr>"
                            If ChkSDate.Checked Then OutStr += TdStart(05, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(03, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(05, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(05, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                OutStr += TdStart(20, 0, 0, "L", i, "Arial", "E6E6E6") + "Group's Total" + TdEnd()
                            Else
                                OutStr += TdStart(15, 0, 0, "L", i, "Arial", "E6E6E6") + "Group's Total" + TdEnd()
                                OutStr += TdStart(15, 0, 0, "L", i, "Arial", "E6E6E6") + "" + TdEnd()
                            End If
                            If ChkGoodsAmt.Checked Then OutStr += TdStart(08, 0, 0, "R", i, "Arial", "E6E6E6") + plbs.Transform(pGroupTotArr(2), "999999999999.99").Trim + TdEnd()
                            If ChkTotTax.Checked Then OutStr += TdStart(08, 0, 0, "R", i, "Arial", "E6E6E6") + plbs.Transform(pGroupTotArr(3), "999999999999.99").Trim + TdEnd()
                            If ChkTotCharge.Checked Then OutStr += TdStart(08, 0, 0, "R", i, "Arial", "E6E6E6") + plbs.Transform(pGroupTotArr(4), "999999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "R", i, "Arial", "E6E6E6") + plbs.Transform(pGroupTotArr(5), "999999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "R", i, "Arial", "E6E6E6") + plbs.Transform(pGroupTotArr(10) + pGroupTotArr(11), "999999999999.99").Trim + TdEnd()

                            If ChkLRNo.Checked Then OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            If ChkLRDate.Checked Then OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            If ChkTraNm.Checked Then OutStr += TdStart(10, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr &= "</tr>"
                        End If
                        ' In this layout the table is closed here, and the code then falls through
                        ' to the reset after End Select.
                        OutStr &= "</table>"
                    ' Item-level layout: each invoice spans one row per item from its nested list,
                    ' followed by an optional per-invoice subtotal, a total across invoices and a
                    ' group total.
                    Case 2
                        OutStr &= "<table border=1 width=690 style=""border-collapse: collapse"" bordercolor=""#000000"">"
                        ' The heading row is skipped when the report is ordered by date. Its span
                        ' is fixed at 15 rather than counted as tColSpan is in RScope 1.
                        If Not OptDateSup.Checked And Not OptDateCust.Checked Then OutStr += "<tr height=25>" & TdStart(100, 15, 0, "L", 2, "Arial", "", True) + IIf(ChkLastVal.Trim = "", PrintModule.HtmlSpace, ChkLastVal) & TdEnd() + "</tr>"
                        ' This statement opens the header row and adds its first Date cell.
                        OutStr += "<tr>" + TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Date" + TdEnd()
                        OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Sr. No." + TdEnd()
                        OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Date" + TdEnd()
                        OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Invoice No." + TdEnd()
                        ' Outside party mode, LR No., LR Date and Fare sit next to Supplier and
                        ' Customer, so every blank-padding block below repeats these five cells
                        ' under the same condition.
                        If OptSupp.Checked Or OptCustNm.Checked Then
                            OutStr += TdStart(20, 0, 0, "VTL", i, "Arial", "E6E6E6") + IIf(OptCustNm.Checked, "Party Name", "Party Name") + TdEnd()
                        Else
                            OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Supplier" + TdEnd()
                            OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Customer" + TdEnd()
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "LR. No." + TdEnd()
                            OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "LR. Date" + TdEnd()
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Fare" + TdEnd()
                        End If
                        ' The next ten columns, from G/S through Amount, are filled from each item
                        ' entry, or from the invoice row when it has no items.
                        OutStr += TdStart(02, 0, 0, "VTC", i, "Arial", "E6E6E6") + "G/S" + TdEnd()

                        OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Goods/Items" + TdEnd()
                        OutStr += TdStart(07, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Qty." + TdEnd()
                        OutStr += TdStart(07, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Rate" + TdEnd()
                        OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Gross Amt" + TdEnd()
                        OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Discount" + TdEnd()
                        OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Taxable Value" + TdEnd()
                        OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Tax Value" + TdEnd()
                        OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Additional Charges" + TdEnd()
                        OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + "Amount" + TdEnd()
                        OutStr &= "</tr>"

                        For RecCnt = 0 To TransArr.Count - 1
                            OutStr &= "<tr>"
                            ' Index 0 goes under the first Date and index 2 under the second Date,
                            ' followed by index 3 under Invoice No.
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(0) + TdEnd()
                            OutStr += TdStart(03, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(1) + TdEnd()
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(2) + TdEnd()
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(3) + TdEnd()
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                If OptCustNm.Checked Then
                                    tempBilledAddress = TransArr(RecCnt)(4)
                                    tempBilledAddress += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(RecCnt)(5)) <> "", "<br>", "") & TransArr(RecCnt)(5), "")
                                    tempBilledAddress += IIf(ChkPlace.Checked, IIf(Trim(TransArr(RecCnt)(6)) <> "", "<br>", "") & TransArr(RecCnt)(6), "")
                                Else
                                    tempBilledAddress = TransArr(RecCnt)(7)
                                    tempBilledAddress += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(RecCnt)(8)) <> "", "<br>", "") & TransArr(RecCnt)(8), "")
                                    tempBilledAddress += IIf(ChkPlace.Checked, IIf(Trim(TransArr(RecCnt)(9)) <> "", "<br>", "") & TransArr(RecCnt)(9), "")
                                End If
                                OutStr += TdStart(20, 0, 0, "VTL", i, "Arial") + tempBilledAddress + TdEnd()
                            Else
                                tempBilledAddress = TransArr(RecCnt)(4)
                                tempBilledAddress += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(RecCnt)(5)) <> "", "<br>", "") & TransArr(RecCnt)(5), "")
                                tempBilledAddress += IIf(ChkPlace.Checked, IIf(Trim(TransArr(RecCnt)(6)) <> "", "<br>", "") & TransArr(RecCnt)(6), "")
                                OutStr += TdStart(15, 0, 0, "VTL", i, "Arial") + tempBilledAddress + TdEnd()
                                tempBilledAddress = TransArr(RecCnt)(7)
                                tempBilledAddress += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(RecCnt)(8)) <> "", "<br>", "") & TransArr(RecCnt)(8), "")
                                tempBilledAddress += IIf(ChkPlace.Checked, IIf(Trim(TransArr(RecCnt)(9)) <> "", "<br>", "") & TransArr(RecCnt)(9), "")
                                OutStr += TdStart(15, 0, 0, "VTL", i, "Arial") + tempBilledAddress + TdEnd()
                                OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(17) + TdEnd()
                                ' Mid keeps only the first five characters of the LR date.
                                ' Example: a value shaped dd/mm/yyyy prints as dd/mm.
                                OutStr += TdStart(03, 0, 0, "VTL", i, "Arial") + Mid(TransArr(RecCnt)(18), 1, 5) + TdEnd()
                                ' Index 19 fills the Fare column.
                                OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + TransArr(RecCnt)(19) + TdEnd()
                            End If
                            ' Index 16 holds the invoice's item list. With no items, one line is
                            ' built from invoice-level fields. Gross and Taxable both show index
                            ' 10, and Discount and the item cells stay blank.
                            If TransArr(RecCnt)(16).Count = 0 Then
                                OutStr += TdStart(02, 0, 0, "VTC", i, "Arial") + "" + TdEnd()
                                OutStr += TdStart(15, 0, 0, "VTL", i, "Arial") + "" + TdEnd()
                                OutStr += TdStart(07, 0, 0, "VTR", i, "Arial") + "" + TdEnd()
                                OutStr += TdStart(07, 0, 0, "VTR", i, "Arial") + "" + TdEnd()
                                OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(10), "999999999999.99").Trim + TdEnd()
                                OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + "" + TdEnd()
                                OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(10), "999999999999.99").Trim + TdEnd()
                                OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(11), "999999999999.99").Trim + TdEnd()
                                OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(12), "999999999999.99").Trim + TdEnd()
                                OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(13), "999999999999.99").Trim + TdEnd()
                                OutStr &= "</tr>"
                            Else
                                ' pGrand is a per-invoice subtotal: 0 gross, 1 discount, 2
                                ' taxable, 3 tax, 4 additional charges, 5 amount. Both 4 and 5
                                ' start from the invoice's charges (index 12), so the amount
                                ' subtotal includes them once. Example: charges 50 and item
                                ' amounts 1000 and 500 give pGrand(5) = 1550.
                                Dim pGrand(5) As Double
                                pGrand(4) = Val(TransArr(RecCnt)(12)) : pGrand(5) = Val(TransArr(RecCnt)(12))
                                ' RScope2 here is just the item index.
                                For RScope2 As Integer = 0 To TransArr(RecCnt)(16).Count - 1
                                    If RScope2 > 0 Then
                                        OutStr &= "<tr>"
                                        OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + "" + TdEnd()
                                        OutStr += TdStart(03, 0, 0, "VTL", i, "Arial") + "" + TdEnd()
                                        OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + "" + TdEnd()
                                        OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + "" + TdEnd()
                                        If OptSupp.Checked Or OptCustNm.Checked Then
                                            OutStr += TdStart(20, 0, 0, "VTL", i, "Arial") + "" + TdEnd()
                                        Else
                                            OutStr += TdStart(15, 0, 0, "VTL", i, "Arial") + "" + TdEnd()
                                            OutStr += TdStart(15, 0, 0, "VTL", i, "Arial") + "" + TdEnd()
                                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + "" + TdEnd()
                                            OutStr += TdStart(03, 0, 0, "VTL", i, "Arial") + "" + TdEnd()
                                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial") + "" + TdEnd()
                                        End If
                                    End If
                                    ' Item fields are read by position: 2 G/S, 1 goods name, 4
                                    ' quantity, 5 rate, 6 gross, 7 discount, 8 taxable, 9 tax, 10
                                    ' amount.
                                    OutStr += TdStart(02, 0, 0, "VTC", i, "Arial") + TransArr(RecCnt)(16)(RScope2)(2) + TdEnd()
                                    OutStr += TdStart(15, 0, 0, "VTL", i, "Arial") & TransArr(RecCnt)(16)(RScope2)(1) + TdEnd()
                                    OutStr += TdStart(07, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(16)(RScope2)(4), "999999999999.99").Trim + TdEnd()
                                    OutStr += TdStart(07, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(16)(RScope2)(5), "999999999999.99").Trim + TdEnd()
                                    OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(16)(RScope2)(6), "999999999999.99").Trim + TdEnd()
                                    OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(16)(RScope2)(7), "999999999999.99").Trim + TdEnd()
                                    OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(16)(RScope2)(8), "999999999999.99").Trim + TdEnd()
                                    OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(16)(RScope2)(9), "999999999999.99").Trim + TdEnd()
                                    ' Invoice charges are shown only beside the first item so they
                                    ' are not repeated on each item line.
                                    If RScope2 = 0 Then
                                        OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(pGrand(4), "999999999999.99").Trim + TdEnd()
                                    Else
                                        OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + "" + TdEnd()
                                    End If
                                    OutStr += TdStart(08, 0, 0, "VTR", i, "Arial") + plbs.Transform(TransArr(RecCnt)(16)(RScope2)(10), "999999999999.99").Trim + TdEnd()
                                    OutStr &= "</tr>"
                                    ' The totals are added after the row is written, so a failing
                                    ' Val leaves a completed row but a partial subtotal.
                                    pGrand(0) += Val(TransArr(RecCnt)(16)(RScope2)(6))
                                    pGrand(1) += Val(TransArr(RecCnt)(16)(RScope2)(7))
                                    pGrand(2) += Val(TransArr(RecCnt)(16)(RScope2)(8))
                                    pGrand(3) += Val(TransArr(RecCnt)(16)(RScope2)(9))
                                    pGrand(5) += Val(TransArr(RecCnt)(16)(RScope2)(10))
                                Next
                                ' The subtotal row appears only for invoices with more than one
                                ' item, where it differs from a single line. Its picture allows
                                ' nine integer digits, where the item lines allow twelve.
                                If TransArr(RecCnt)(16).Count > 1 Then
                                    OutStr &= "<tr>"
                                    OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                    OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                    OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                    OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                    If OptSupp.Checked Or OptCustNm.Checked Then
                                        OutStr += TdStart(20, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                    Else
                                        OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                        OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                        OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                        OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                        OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                    End If
                                    OutStr += TdStart(02, 0, 0, "VTC", i, "Arial", "E6E6E6") + "" + TdEnd()
                                    OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                    OutStr += TdStart(07, 0, 0, "VTR", i, "Arial", "E6E6E6") + "" + TdEnd()
                                    OutStr += TdStart(07, 0, 0, "VTR", i, "Arial", "E6E6E6") + "" + TdEnd()
                                    OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGrand(0), "999999999.99").Trim + TdEnd()
                                    OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGrand(1), "999999999.99").Trim + TdEnd()
                                    OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGrand(2), "999999999.99").Trim + TdEnd()
                                    OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGrand(3), "999999999.99").Trim + TdEnd()
                                    OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGrand(4), "999999999.99").Trim + TdEnd()
                                    OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGrand(5), "999999999.99").Trim + TdEnd()
                                    OutStr &= "</tr>"
                                End If
                            End If
                        Next
                        ' The total across invoices is printed only when more than one invoice is
                        ' shown. pgArr slots 0–5 go under Gross Amt, Discount, Taxable Value, Tax
                        ' Value, Additional Charges and Amount, which differs from the
                        ' slot-to-column mapping used in RScope 1.
                        If TransArr.Count > 1 Then
                            OutStr &= "<tr>"
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                OutStr += TdStart(20, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            Else
                                OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            End If
                            OutStr += TdStart(02, 0, 0, "VTC", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(07, 0, 0, "VTR", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(07, 0, 0, "VTR", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pgArr(0), "999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pgArr(1), "999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pgArr(2), "999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pgArr(3), "999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pgArr(4), "999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pgArr(5), "999999999.99").Trim + TdEnd()
                            OutStr &= "</tr>"
                        End If
                        ' The group total mirrors the row above but reads slots 0–5 of
                        ' pGroupTotArr, and it is printed only when the caller supplies that
                        ' array.
                        If Not IsNothing(pGroupTotArr) Then
                            OutStr &= "<tr>"
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                OutStr += TdStart(20, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Group's Total" + TdEnd()
                            Else
                                OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "Group's Total" + TdEnd()
                                OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                OutStr += TdStart(03, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                                OutStr += TdStart(05, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            End If
                            OutStr += TdStart(02, 0, 0, "VTC", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(15, 0, 0, "VTL", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(07, 0, 0, "VTR", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(07, 0, 0, "VTR", i, "Arial", "E6E6E6") + "" + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGroupTotArr(0), "999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGroupTotArr(1), "999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGroupTotArr(2), "999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGroupTotArr(3), "999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGroupTotArr(4), "999999999.99").Trim + TdEnd()
                            OutStr += TdStart(08, 0, 0, "VTR", i, "Arial", "E6E6E6") + plbs.Transform(pGroupTotArr(5), "999999999.99").Trim + TdEnd()
                            OutStr &= "</tr>"
                        End If
                        OutStr &= "</table>"
                End Select
                ' New lists are assigned to the ByRef parameters, so the caller's variables now
                ' point at empty lists. pGroupTotArr is not reset, so it keeps whatever the caller
                ' passed.
                DataArr = New ArrayList : TransArr = New ArrayList
                Call PrintModule.afill(pgArr, 0) : 'setting Totals 0 value
            End If
        Catch ex As Exception
            ' The exception is reported only through a message box and not rethrown. An error
            ' inside a table can return HTML whose table and row tags are still open, and it also
            ' skips the reset above.
            MsgBox(Err.Description)
        End Try
        ' This final assignment overrides the empty value set at the start, so both the normal
        ' path and the error path return OutStr.
        SupplierCustomerWiseDetail = OutStr
    End Function
End Class
End Namespace
