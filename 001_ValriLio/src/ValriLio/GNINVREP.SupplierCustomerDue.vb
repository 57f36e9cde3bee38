' Renders one block of a due-invoices report as an HTML table string, built from invoice rows that
' the caller has already gathered in TransArr and totals it has summed into pgArr. RScope picks
' the layout. Scope 1 is a detailed table whose optional columns follow the form's check boxes.
' Scope 2 is a fixed table that also shows the first linked voucher of each invoice. The header,
' each data row and each total row must list their cells in the same order, or the columns drift
' out of line. After rendering, the method replaces TransArr and DataArr with new lists and passes
' pgArr to afill, so the caller starts the next block from fresh containers.
Imports mySWTOOL.ClsCore
Imports myGTOOL.ClsCore
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Namespace ValriLio
Partial Public Class GNINVREP
    Inherits Form

    ''' <summary>
    ''' TransArr holds one indexed row per invoice, read by fixed position. 0 is the date and 1 the
    ''' serial number. 2 and 3 are the invoice date and number. 4–6 and 7–9 are two party triples of
    ''' name, GSTIN-box value and place-box value. 10–13 are goods, tax, charges and invoice amount.
    ''' 14 is the due date, 15 the remark, 17–18 the LR number and date, 20 a voucher list, 21–22
    ''' the cleared and due amounts, 23 the term days, 24 and 26 the due days, and 25 the
    ''' transporter. pgArr(2..7) and pGroupTotArr(2..7) hold the matching totals.
    ''' </summary>
    Private Function SupplierCustomerWiseDueDetail(ByRef TransArr As ArrayList, ByRef DataArr As ArrayList, FieldArr As Object, ByRef ChkLastVal As String, TableInfo As Object, RScope As Integer, ByRef pgArr() As Double, Optional pGroupTotArr() As Double = Nothing) As String
        Dim HtmlStr As String = ""
        Dim ArrInd As Integer = 0
        Dim PartyNameStr As String
        Dim FontSize As Integer = 1
        ' Any exception lands in the Catch below, so the caller gets whatever HTML had been built
        ' so far. In that case TransArr, DataArr and pgArr are not reset.
        Try
            PartyNameStr = ""
            ' An empty TransArr skips everything: the result is an empty string and no array is
            ' reset.
            If TransArr.Count > 0 Then
                Select Case RScope
                    Case 1
                        ' ColSpanNo counts the table's columns so the heading and remark rows can
                        ' span the full width. The base of 4 covers the four columns that are
                        ' always present: Sr. No., Invoice Amount, Cleared Amount and Due Amount.
                        ' The party columns add 1 if a single party column is shown and 2
                        ' otherwise. Each ticked optional column adds 1. For example, OptSupp with
                        ' only ChkInvNo and ChkDuedate ticked gives 4 + 1 + 1 + 1 = 7.
                        Dim ColSpanNo As Integer = 4
                        ColSpanNo += IIf(OptSupp.Checked Or OptCustNm.Checked, 1, 2)
                        ColSpanNo += IIf(ChkSDate.Checked, 1, 0)
                        ColSpanNo += IIf(ChkInvNo.Checked, 1, 0)
                        ColSpanNo += IIf(ChkInvDate.Checked, 1, 0)
                        ColSpanNo += IIf(ChkGoodsAmt.Checked, 1, 0)
                        ColSpanNo += IIf(ChkTotTax.Checked, 1, 0)
                        ColSpanNo += IIf(ChkTotCharge.Checked, 1, 0)
                        ColSpanNo += IIf(ChkLRNo.Checked, 1, 0)
                        ColSpanNo += IIf(ChkLRDate.Checked, 1, 0)
                        ColSpanNo += IIf(ChkTraNm.Checked, 1, 0)
                        ColSpanNo += IIf(ChkDuedate.Checked, 1, 0)
                        ColSpanNo += IIf(ChkTermdays.Checked, 1, 0)
                        ColSpanNo += IIf(ChkDuedaysInv.Checked, 1, 0)
                        ColSpanNo += IIf(ChkDuedaysRep.Checked, 1, 0)

                        ' The fixed width of 690 and the border-collapse style are the same in
                        ' both scopes.
                        HtmlStr += "<table border=1 width=690 style=""border-collapse: collapse"" bordercolor=""#000000"">"
                        ' A heading row is written only when neither OptDateSup nor OptDateCust is
                        ' selected.
                        If OptDateSup.Checked = False And OptDateCust.Checked = False Then
                            ' The test runs on the lower-cased copy, so "<BR>" also triggers the
                            ' split. ChkLastVal is then cut at that position into a shaded first
                            ' line and a plain second line. For "Group A<br>Party B", the shaded
                            ' row shows "Group A" and the next row shows "Party B". The +4 skips
                            ' the four characters of the tag.
                            If ChkLastVal.ToLower.IndexOf("<br>") > -1 Then
                                HtmlStr = HtmlStr & "<tr height=25>" & TdStart(100, ColSpanNo, 0, "L", 2, "Arial", "E6E6E6", True) & ChkLastVal.Substring(0, ChkLastVal.ToLower.IndexOf("<br>")) & TdEnd() & "</tr>"
                                HtmlStr = HtmlStr & "<tr height=25>" & TdStart(100, ColSpanNo, 0, "L", 2, "Arial", "", True) & ChkLastVal.Substring(ChkLastVal.ToLower.IndexOf("<br>") + 4) & TdEnd() & "</tr>"
                            Else
                                ' A blank heading is replaced by HtmlSpace() so the row still has
                                ' content.
                                HtmlStr = HtmlStr & "<tr height=25>" & TdStart(100, ColSpanNo, 0, "L", 2, "Arial", "", True) & IIf(ChkLastVal.Trim = "", HtmlSpace(), ChkLastVal) & TdEnd() & "</tr>"
                            End If
                        End If
                        ' Header row. The cell order here must match the data loop and both total
                        ' rows below.
                        HtmlStr += "<tr>"
                        If ChkSDate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Date" & TdEnd
                        HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Sr. No." & TdEnd
                        If ChkInvDate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Invoice Date" & TdEnd
                        If ChkInvNo.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Invoice No." & TdEnd
                        ' When one party option is set, only one party column appears, and its
                        ' label is "Party Name" whichever option is chosen. Otherwise both parties
                        ' get their own column.
                        If OptSupp.Checked Or OptCustNm.Checked Then
                            HtmlStr = HtmlStr & TdStart(20, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & IIf(OptCustNm.Checked, "Party Name", "Party Name") & TdEnd & ""
                        Else
                            HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Supplier" & TdEnd
                            HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Customer" & TdEnd
                        End If
                        If ChkGoodsAmt.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Goods Amount" & TdEnd
                        If ChkTotTax.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Total Tax" & TdEnd
                        If ChkTotCharge.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Additional Charges" & TdEnd
                        HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Invoice Amount" & TdEnd
                        If ChkLRNo.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "LR No." & TdEnd
                        If ChkLRDate.Checked = True Then HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "LR Date" & TdEnd
                        If ChkTraNm.Checked = True Then HtmlStr = HtmlStr & TdStart(10, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Transporter Name" & TdEnd
                        HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Cleared Amount" & TdEnd
                        HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Due Amount" & TdEnd
                        If ChkDuedate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Due date" & TdEnd
                        If ChkTermdays.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Term days" & TdEnd
                        If ChkDuedaysInv.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Due days from invoice" & TdEnd
                        If ChkDuedaysRep.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Due days from report" & TdEnd
                        HtmlStr += "</tr>"

                        ' One table row per invoice. Optional cells are skipped by the same check
                        ' boxes that shaped the header.
                        For i As Integer = 0 To TransArr.Count - 1
                            HtmlStr += "<tr>"
                            If ChkSDate.Checked = True Then HtmlStr += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(0) + TdEnd() 'DATE
                            HtmlStr += TdStart(3, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(1) + TdEnd() 'Sr. No.
                            If ChkInvDate.Checked = True Then HtmlStr += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(2) + TdEnd() 'Inv Date.
                            If ChkInvNo.Checked = True Then HtmlStr += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(3) + TdEnd() 'Inv. No.
                            ' With OptCustNm, the single party column reads positions 4–6. With
                            ' OptSupp, it reads 7–9. With neither option, both triples are shown,
                            ' 4–6 first.
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                If OptCustNm.Checked = True Then
                                    PartyNameStr = TransArr(i)(4)
                                    ' The GSTIN and place values are stacked under the name. A
                                    ' "<br>" is added only when the trimmed value is non-empty, so
                                    ' empty parts add no blank lines. Name "ABC", GSTIN "" and
                                    ' place "X" give "ABC<br>X".
                                    PartyNameStr += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(5)) <> "", "<br>", "") & TransArr(i)(5), "")
                                    PartyNameStr += IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(6)) <> "", "<br>", "") & TransArr(i)(6), "")
                                Else
                                    PartyNameStr = TransArr(i)(7)
                                    PartyNameStr += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(8)) <> "", "<br>", "") & TransArr(i)(8), "")
                                    PartyNameStr += IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(9)) <> "", "<br>", "") & TransArr(i)(9), "")
                                End If
                                HtmlStr = HtmlStr & TdStart(20, 0, 0, "VTL", FontSize, "Arial", "") & PartyNameStr & TdEnd() '' Party Name
                            Else
                                PartyNameStr = TransArr(i)(4)
                                PartyNameStr += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(5)) <> "", "<br>", "") & TransArr(i)(5), "")
                                PartyNameStr += IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(6)) <> "", "<br>", "") & TransArr(i)(6), "")
                                HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTL", FontSize, "Arial", "") & PartyNameStr & TdEnd() '' Party Name
                                PartyNameStr = TransArr(i)(7)
                                PartyNameStr += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(8)) <> "", "<br>", "") & TransArr(i)(8), "")
                                PartyNameStr += IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(9)) <> "", "<br>", "") & TransArr(i)(9), "")
                                HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTL", FontSize, "Arial", "") & PartyNameStr & TdEnd() '' customer Name
                            End If
                            ' Amounts pass through Transform with a two-decimal picture, and the
                            ' result is trimmed so that any padding does not widen the cell.
                            If ChkGoodsAmt.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "") & Transform(TransArr(i)(10), "999999999999.99").Trim() & TdEnd() 'Goods Amt.
                            If ChkTotTax.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "") & Transform(TransArr(i)(11), "999999999999.99").Trim() & TdEnd() 'Total Tax
                            If ChkTotCharge.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "") & Transform(TransArr(i)(12), "999999999999.99").Trim() & TdEnd() 'Total Charge
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "") & Transform(TransArr(i)(13), "999999999999.99").Trim() & TdEnd() 'Ledger Amount 
                            ' The LR and transporter values are inserted as they are, without
                            ' number formatting.
                            If ChkLRNo.Checked = True Then HtmlStr += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(17) + TdEnd() 'LR No. 
                            If ChkLRDate.Checked = True Then HtmlStr += TdStart(3, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(18) + TdEnd() 'LR DATE 
                            If ChkTraNm.Checked = True Then HtmlStr += TdStart(10, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(25) + TdEnd() 'Transporter Name.
                            ' Positions 21 and 22 fill the Cleared Amount and Due Amount columns,
                            ' which are always present.
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "") & Transform(TransArr(i)(21), "999999999999.99").Trim() & TdEnd()
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "") & Transform(TransArr(i)(22), "999999999999.99").Trim() & TdEnd()
                            ' Position 14 feeds the Due date column, and 23, 26 and 24 feed the
                            ' three due-day columns, in that header order.
                            If ChkDuedate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") & TransArr(i)(14) & TdEnd()
                            If ChkTermdays.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") & TransArr(i)(23) & TdEnd()
                            If ChkDuedaysInv.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") & TransArr(i)(26) & TdEnd()
                            If ChkDuedaysRep.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") & TransArr(i)(24) & TdEnd()
                            HtmlStr += "</tr>"
                            ' The remark row appears only when ChkVRemark is ticked and the remark
                            ' is not blank. One empty cell sits under Sr. No., then one cell spans
                            ' the remaining ColSpanNo − 1 columns. CR-LF pairs become "<br>" so
                            ' multi-line remarks keep their breaks.
                            If ChkVRemark.Checked = True Then
                                If TransArr(i)(15).ToString.Trim() <> "" Then
                                    HtmlStr += "<tr>"
                                    ' This empty cell is always emitted. With ChkSDate ticked, the
                                    ' spanning cell therefore starts one column earlier than the
                                    ' data rows.
                                    HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "") & "" & TdEnd()
                                    HtmlStr = HtmlStr & TdStart(97, ColSpanNo - 1, 0, "VTL", FontSize, "Arial", "") & TransArr(i)(15).ToString.Replace(vbCrLf, "<br>") & TdEnd()
                                    HtmlStr += "</tr>"
                                End If
                            End If
                        Next

                        '#################GrandTotal#######################################
                        If TransArr.Count > 1 Then
                            ' The total row is skipped for a single invoice, since it would only
                            ' repeat that row. "Count:" goes under Date, and the row count goes
                            ' under Sr. No.
                            HtmlStr += "<tr>"
                            If ChkSDate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Count:" & TdEnd() 'DATE
                            ' The count is the number of invoice rows in this block, not the
                            ' number of rendered rows, which may include remark rows.
                            HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & TransArr.Count.ToString & TdEnd() 'Sr. No.
                            If ChkInvDate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'Inv Date.
                            If ChkInvNo.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'Inv. No. 
                            ' The party columns carry only the "Total" label, so the totals line
                            ' up with the amount columns that follow.
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                HtmlStr = HtmlStr & TdStart(20, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Total" & TdEnd()
                            Else
                                HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Total" & TdEnd()
                                HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            End If
                            ' pgArr(2), (3) and (4) line up with the goods, tax and charges
                            ' columns. Each is shown only when its column is shown.
                            If ChkGoodsAmt.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "R", FontSize, "Arial", "E6E6E6") & Transform(pgArr(2), "999999999999.99").Trim() & TdEnd() 'Goods Amt.
                            If ChkTotTax.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "R", FontSize, "Arial", "E6E6E6") & Transform(pgArr(3), "999999999999.99").Trim() & TdEnd() 'Total Tax
                            If ChkTotCharge.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "R", FontSize, "Arial", "E6E6E6") & Transform(pgArr(4), "999999999999.99").Trim() & TdEnd() 'Total Charge
                            ' pgArr(5) is the invoice amount total, and it is always shown, like
                            ' its column.
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & Transform(pgArr(5), "999999999999.99").Trim() & TdEnd() 'Ledger Amount 
                            ' Empty shaded cells keep the text-only columns aligned under their
                            ' headers.
                            If ChkLRNo.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'LR No. 
                            If ChkLRDate.Checked = True Then HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'LR DATE  
                            If ChkTraNm.Checked = True Then HtmlStr = HtmlStr & TdStart(10, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'Transporter Name.
                            ' pgArr(6) totals the cleared amounts, and pgArr(7) totals the due
                            ' amounts.
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & Transform(pgArr(6), "999999999999.99").Trim() & TdEnd()
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & Transform(pgArr(7), "999999999999.99").Trim() & TdEnd()
                            ' Date and day columns get empty shaded cells, since they are not
                            ' summed.
                            If ChkDuedate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            If ChkTermdays.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            If ChkDuedaysInv.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            If ChkDuedaysRep.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            HtmlStr += "</tr>"
                        End If

                        '################### Group Total #########################
                        If IsNothing(pGroupTotArr) = False Then
                            ' The group-total row is added only when the caller passes
                            ' pGroupTotArr. Unlike the grand total, it also appears for a single
                            ' invoice. It reads the same 2..7 positions as pgArr, and its count is
                            ' again TransArr.Count.
                            HtmlStr += "<tr>"
                            If ChkSDate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Count:" & TdEnd() 'DATE
                            HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & TransArr.Count.ToString & TdEnd() 'Sr. No.
                            If ChkInvDate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'Inv Date.
                            If ChkInvNo.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'Inv. No. 
                            ' The label layout mirrors the grand-total row so that the amounts
                            ' fall under the same columns.
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                HtmlStr = HtmlStr & TdStart(20, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Group's Total" & TdEnd()
                            Else
                                HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Group's Total" & TdEnd()
                                HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            End If
                            ' Index use here matches pgArr: 2 is goods, 3 tax, 4 charges and 5
                            ' invoice amount.
                            If ChkGoodsAmt.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "R", FontSize, "Arial", "E6E6E6") & Transform(pGroupTotArr(2), "999999999999.99").Trim() & TdEnd() 'Goods Amt.
                            If ChkTotTax.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "R", FontSize, "Arial", "E6E6E6") & Transform(pGroupTotArr(3), "999999999999.99").Trim() & TdEnd() 'Total Tax
                            If ChkTotCharge.Checked = True Then HtmlStr = HtmlStr & TdStart(8, 0, 0, "R", FontSize, "Arial", "E6E6E6") & Transform(pGroupTotArr(4), "999999999999.99").Trim() & TdEnd() 'Total Charge
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & Transform(pGroupTotArr(5), "999999999999.99").Trim() & TdEnd() 'Ledger Amount 
                            If ChkLRNo.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'LR No. 
                            If ChkLRDate.Checked = True Then HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'LR DATE  
                            If ChkTraNm.Checked = True Then HtmlStr = HtmlStr & TdStart(10, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'Transporter Name.
                            ' Positions 6 and 7 are the cleared and due totals for the group.
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & Transform(pGroupTotArr(6), "999999999999.99").Trim() & TdEnd()
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & Transform(pGroupTotArr(7), "999999999999.99").Trim() & TdEnd()
                            ' Empty cells pad the trailing optional date and day columns.
                            If ChkDuedate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            If ChkTermdays.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            If ChkDuedaysInv.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            If ChkDuedaysRep.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            HtmlStr += "</tr>"
                        End If
                        HtmlStr += "</table>"
                    ' Scope 2 has a fixed column set. Only the invoice date and number columns and
                    ' the party layout are optional, and the date, due date, due days and voucher
                    ' columns are always present.
                    Case 2
                        HtmlStr += "<table border=1 width=690 style=""border-collapse: collapse"" bordercolor=""#000000"">"
                        If OptDateSup.Checked = False And OptDateCust.Checked = False Then
                            ' The heading span is 10 plus 1 for each optional invoice column. For
                            ' example, with both invoice boxes ticked it spans 12 columns.
                            HtmlStr = HtmlStr & "<tr height=25>" & TdStart(100, 10 + IIf(ChkInvDate.Checked, 1, 0) + IIf(ChkInvNo.Checked, 1, 0), 0, "L", 2, "Arial", "", True) & IIf(ChkLastVal.Trim = "", HtmlSpace(), ChkLastVal) & TdEnd() & "</tr>"
                        End If
                        HtmlStr = HtmlStr & "<tr>" & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Date" & TdEnd()
                        HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Sr. No." & TdEnd()
                        If ChkInvDate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Invoice Date" & TdEnd() 'Inv Date.
                        If ChkInvNo.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Invoice No." & TdEnd() 'Inv. No.
                        ' The single party column is headed "Supplier" under OptCustNm and
                        ' "Customer" under OptSupp.
                        If OptSupp.Checked Or OptCustNm.Checked Then
                            HtmlStr = HtmlStr & TdStart(20, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & IIf(OptCustNm.Checked, "Supplier", "Customer") & TdEnd()
                        Else
                            HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Supplier" & TdEnd()
                            HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Customer" & TdEnd()
                        End If
                        ' The always-present tail of the header runs Invoice, Cleared and Due
                        ' amounts, then due date, due days, and voucher date and number.
                        HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Invoice Amount" & TdEnd()
                        HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Cleared Amount" & TdEnd()
                        HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Due Amount" & TdEnd()
                        HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Due date" & TdEnd()
                        HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Due days" & TdEnd()
                        HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Voucher Date" & TdEnd()
                        HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Voucher No." & TdEnd()
                        HtmlStr += "</tr>"

                        ' The data loop follows the header's order exactly. Dates, serial numbers
                        ' and due fields are always written here.
                        For i As Integer = 0 To TransArr.Count - 1
                            HtmlStr += "<tr>"
                            HtmlStr += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(0) + TdEnd() 'DATE
                            HtmlStr += TdStart(3, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(1) + TdEnd() 'Sr. No. 
                            If ChkInvDate.Checked = True Then HtmlStr += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(2) + TdEnd() 'Inv Date.
                            If ChkInvNo.Checked = True Then HtmlStr += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(3) + TdEnd() 'Inv. No.
                            ' Same name stacking as scope 1. With both parties shown, this scope
                            ' writes 7–9 first and 4–6 second.
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                If OptCustNm.Checked = True Then
                                    PartyNameStr = TransArr(i)(4)
                                    PartyNameStr += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(5)) <> "", "<br>", "") & TransArr(i)(5), "")
                                    PartyNameStr += IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(6)) <> "", "<br>", "") & TransArr(i)(6), "")
                                Else
                                    PartyNameStr = TransArr(i)(7)
                                    PartyNameStr += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(8)) <> "", "<br>", "") & TransArr(i)(8), "")
                                    PartyNameStr += IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(9)) <> "", "<br>", "") & TransArr(i)(9), "")
                                End If
                                HtmlStr = HtmlStr & TdStart(20, 0, 0, "VTL", FontSize, "Arial", "") & PartyNameStr & TdEnd() '' Party Name  
                            Else
                                PartyNameStr = TransArr(i)(7)
                                PartyNameStr += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(8)) <> "", "<br>", "") & TransArr(i)(8), "")
                                PartyNameStr += IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(9)) <> "", "<br>", "") & TransArr(i)(9), "")
                                HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTL", FontSize, "Arial", "") & PartyNameStr & TdEnd() '' customer Name

                                PartyNameStr = TransArr(i)(4)
                                PartyNameStr += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(i)(5)) <> "", "<br>", "") & TransArr(i)(5), "")
                                PartyNameStr += IIf(ChkPlace.Checked, IIf(Trim(TransArr(i)(6)) <> "", "<br>", "") & TransArr(i)(6), "")
                                HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTL", FontSize, "Arial", "") & PartyNameStr & TdEnd() '' Party Name
                            End If
                            ' Position 13 is the invoice amount, and 21 and 22 are the cleared and
                            ' due amounts, formatted as in scope 1.
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "") & Transform(TransArr(i)(13), "999999999999.99").Trim() & TdEnd() 'Ledger Amount 
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "") & Transform(TransArr(i)(21), "999999999999.99").Trim() & TdEnd()
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "") & Transform(TransArr(i)(22), "999999999999.99").Trim() & TdEnd()
                            ' The due date comes from position 14 and the due days from position
                            ' 24.
                            HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") & TransArr(i)(14) & TdEnd()
                            HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTR", FontSize, "Arial", "") & TransArr(i)(24) & TdEnd()
                            ' Position 20 is a list of voucher entries. Only the first entry is
                            ' shown, with its date at (1) and its number at (2). An empty list
                            ' gets two blank cells so the row keeps its column count.
                            If TransArr(i)(20).Count > 0 Then
                                HtmlStr += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(20)(0)(1) + TdEnd()
                                HtmlStr += TdStart(3, 0, 0, "VTL", FontSize, "Arial", "") + TransArr(i)(20)(0)(2) + TdEnd()
                            Else
                                HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") & TdEnd()
                                HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "") & TdEnd()
                            End If
                            HtmlStr += "</tr>"
                            ' The remark row blanks the date, serial and optional invoice cells.
                            ' One cell then spans the party columns plus the seven fixed trailing
                            ' columns: 7 + 1 = 8 with one party column, or 7 + 2 = 9 with two.
                            If ChkVRemark.Checked = True Then
                                If TransArr(i)(15).ToString.Trim() <> "" Then
                                    HtmlStr += "<tr>"
                                    HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") & "" & TdEnd()
                                    HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "") & "" & TdEnd()
                                    If ChkInvDate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") & "" & TdEnd() 'Inv Date.
                                    If ChkInvNo.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "") & "" & TdEnd() 'Inv. No.
                                    HtmlStr = HtmlStr & TdStart(IIf(OptSupp.Checked Or OptCustNm.Checked, 62, 72), 7 + IIf(OptSupp.Checked Or OptCustNm.Checked, 1, 2), 0, "VTL", FontSize, "Arial", "") & TransArr(i)(15).ToString.Replace(vbCrLf, "<br>") & TdEnd()
                                    HtmlStr += "</tr>"
                                End If
                            End If
                        Next

                        '#################GrandTotal#######################################
                        If TransArr.Count > 1 Then
                            HtmlStr += "<tr>"
                            HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "Count:" & TdEnd() 'DATE
                            HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & TransArr.Count.ToString & TdEnd() 'Sr. No.
                            If ChkInvDate.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'Inv Date.
                            If ChkInvNo.Checked = True Then HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd() 'Inv. No. 
                            If OptSupp.Checked Or OptCustNm.Checked Then
                                HtmlStr = HtmlStr & TdStart(20, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Total" & TdEnd()
                            Else
                                HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & "Total" & TdEnd()
                                HtmlStr = HtmlStr & TdStart(15, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            End If
                            ' Only the invoice, cleared and due totals appear here: pgArr(5), (6)
                            ' and (7).
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & Transform(pgArr(5), "999999999999.99").Trim() & TdEnd() 'Ledger Amount 
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & Transform(pgArr(6), "999999999999.99").Trim() & TdEnd()
                            HtmlStr = HtmlStr & TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") & Transform(pgArr(7), "999999999999.99").Trim() & TdEnd()
                            ' Four empty cells pad the due date, due days, voucher date and
                            ' voucher number columns.
                            HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            HtmlStr = HtmlStr & TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            HtmlStr = HtmlStr & TdStart(3, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") & "" & TdEnd()
                            HtmlStr += "</tr>"
                        End If
                        HtmlStr += "</table>"
                End Select
                ' These replace the caller's lists, because both are passed ByRef. They run for
                ' every RScope once TransArr had rows, including scopes other than 1 and 2, which
                ' write no table.
                DataArr = New ArrayList
                TransArr = New ArrayList
                ' pgArr is ByRef, so whatever afill does to it reaches the caller before the next
                ' block is summed.
                afill(pgArr, 0, 0)
            End If
        Catch ex As Exception
            ' Err.Description reports the caught exception. Execution then falls through to return
            ' the partial HTML.
            MsgBox(Err.Description)
        End Try
        Return HtmlStr
    End Function
End Class
End Namespace
