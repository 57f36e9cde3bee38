' Builds one HTML table fragment for an agent commission report from voucher rows the caller has
' already gathered in TransArr. The form's check boxes and option buttons decide which columns
' appear. RScope 1 gives one line per voucher, with optional invoice, goods and charges columns
' plus received amount and LR number. RScope 2 expands each voucher into its linked invoice lines,
' with a commission rate column and per-voucher subtotals. Totals are not computed here for the
' whole table: the caller supplies them in pgArr and, optionally, pGroupTotArr, and both are read
' by fixed index. Once output is built, the caller's TransArr and DataArr are replaced by empty
' lists and pgArr is handed to afill, so each call consumes one batch.
Namespace ValriLio
Partial Public Class GNINVREP
    Inherits Form


    ''' <summary>
    ''' Returns the table markup, or an empty string when TransArr holds no rows. TransArr, DataArr
    ''' and pgArr are ByRef because the method resets them for the caller. ChkLastVal is only read,
    ''' as the caption row. Each TransArr item is indexed positionally, and the index layout is
    ''' spelled out where the cells are written.
    ''' </summary>
    Private Function SupplierCustomerWiseAgentCommission(ByRef TransArr As ArrayList, ByRef DataArr As ArrayList, ByVal FieldArr As Object,
                     ByRef ChkLastVal As String, ByVal TableInfo As Object, ByVal RScope As Integer, ByRef pgArr As Double(), Optional pGroupTotArr As Double() = Nothing) As String
        ' cSpan is computed only in scope 1. Scope 2 uses a fixed span of 11 for its caption row.
        Dim lxBody As String = "", iLooP As Integer = 0, FontSize As Integer = 1, cSpan As Integer
        Try
            Dim lCellVal As String = ""
            ' With an empty TransArr nothing is emitted and the reset at the end is skipped, so
            ' DataArr and pgArr keep their contents. An RScope other than 1 or 2 emits no table
            ' but still resets the arrays.
            If TransArr.Count > 0 Then
                Select Case RScope
                    Case 1
                        lxBody = lxBody & "<table border=1 width=690 style=""border-collapse: collapse"" " & "" &
                         "bordercolor=""#000000"">"
                        ' The caption row is written only when neither date-wise option is
                        ' selected.
                        If OptDateSup.Checked = False And OptDateCust.Checked = False Then
                            ' Ten columns exist when every optional amount is shown: seven fixed
                            ' ones plus invoice, goods and charges. The span drops by one for each
                            ' unchecked box. With invoice and charges unchecked, cSpan is 8,
                            ' matching the eight header cells below.
                            cSpan = 10 : If ChkInvAmt.Checked = False Then cSpan -= 1
                            If ChkGoodsAmt.Checked = False Then cSpan -= 1
                            If ChkTotCharge.Checked = False Then cSpan -= 1
                            ' The "<br>" search is case-insensitive, so "<BR>" also splits the
                            ' caption. Only the first occurrence splits it; any later ones stay
                            ' inside the second row.
                            If ChkLastVal.ToLower.IndexOf("<br>") > -1 Then
                                lxBody += "<tr height=25>" & TdStart(100, cSpan, 0, "L", 2, "Arial", "E6E6E6", True) + ChkLastVal.Substring(0, ChkLastVal.ToLower.IndexOf("<br>")) & TdEnd() + "</tr>"
                                ' The + 4 skips the length of "<br>" itself. For example,
                                ' "North<br>Agent A" gives a grey row "North" and a plain row
                                ' "Agent A".
                                lxBody += "<tr height=25>" & TdStart(100, cSpan, 0, "L", 2, "Arial", "", True) + ChkLastVal.Substring(ChkLastVal.ToLower.IndexOf("<br>") + 4) & TdEnd() + "</tr>"
                            Else
                                ' A blank caption is replaced by HtmlSpace(0) so the row still has
                                ' content and keeps its height.
                                lxBody += "<tr height=25>" & TdStart(100, cSpan, 0, "L", 2, "Arial", "", True) + IIf(ChkLastVal.Trim = "", HtmlSpace(0), ChkLastVal) & TdEnd() + "</tr>"
                            End If
                        End If
                        lxBody += "<tr>" + TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "Date" + TdEnd()
                        lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "Voucher#" + TdEnd()
                        lxBody += TdStart(20, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + IIf(OptCustNm.Checked, "Party Name", "Party Name") + TdEnd()
                        If ChkInvAmt.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Invoice Value" + TdEnd()
                        If ChkGoodsAmt.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Goods Value" + TdEnd()
                        If ChkTotCharge.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Total Charges" + TdEnd()
                        lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Net Value" + TdEnd()
                        lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Received Amount" + TdEnd()
                        lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "LR No." + TdEnd()
                        lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Commission Value" + TdEnd()
                        lxBody += "</tr>"
                        ' TransArr item layout used below: 0 date, 1 voucher, 2 to 4 one party's
                        ' name, GSTIN and place, 5 to 7 the other party's, 10 goods, 11 charges,
                        ' 12 net, 14 invoice, 18 commission, 20 received, 25 LR number.
                        For iLooP = 0 To TransArr.Count - 1
                            lxBody += "<tr>"
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial") + TransArr(iLooP)(0) + TdEnd()
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial") + TransArr(iLooP)(1) + TdEnd()
                            ' OptCustNm picks which party triple fills the name cell. The header
                            ' label above is the same text either way.
                            If OptCustNm.Checked Then
                                lCellVal = TransArr(iLooP)(2)
                                ' A "<br>" is added before GSTIN or place only when that value is
                                ' non-blank after trimming. A missing value therefore adds no
                                ' empty line under the name.
                                lCellVal += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(iLooP)(3)) <> "", "<br>", "") & TransArr(iLooP)(3), "")
                                lCellVal += IIf(ChkPlace.Checked, IIf(Trim(TransArr(iLooP)(4)) <> "", "<br>", "") & TransArr(iLooP)(4), "")
                            Else
                                lCellVal = TransArr(iLooP)(5)
                                lCellVal += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(iLooP)(6)) <> "", "<br>", "") & TransArr(iLooP)(6), "")
                                lCellVal += IIf(ChkPlace.Checked, IIf(Trim(TransArr(iLooP)(7)) <> "", "<br>", "") & TransArr(iLooP)(7), "")
                            End If
                            lxBody += TdStart(20, 0, 0, "VTL", FontSize, "Arial") + lCellVal + TdEnd()
                            ' Amounts go through Transform with a twelve-digit, two-decimal
                            ' picture and are trimmed, so cells carry no surrounding spaces.
                            If ChkInvAmt.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(14), "999999999999.99").Trim + TdEnd()
                            If ChkGoodsAmt.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(10), "999999999999.99").Trim + TdEnd()
                            If ChkTotCharge.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(11), "999999999999.99").Trim + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(12), "999999999999.99").Trim + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(20), "999999999999.99").Trim + TdEnd()
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial") + TransArr(iLooP)(25) + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(18), "999999999999.99").Trim + TdEnd()
                            lxBody += "</tr>"
                        Next iLooP
                        ' A totals row is shown only for two or more rows, since a single row
                        ' would just be repeated. The values come from pgArr, which this method
                        ' never adds to.
                        If TransArr.Count > 1 Then
                            lxBody += "<tr>"
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            lxBody += TdStart(20, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            ' pgArr uses its own index order, not TransArr's: 4 invoice, 0 goods,
                            ' 1 charges, 2 net, 6 received, 5 commission. Cells are written in
                            ' column order, so the indices appear out of sequence.
                            If ChkInvAmt.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgArr(4), "999999999999.99").Trim + TdEnd()
                            If ChkGoodsAmt.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgArr(0), "999999999999.99").Trim + TdEnd()
                            If ChkTotCharge.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgArr(1), "999999999999.99").Trim + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgArr(2), "999999999999.99").Trim + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgArr(6), "999999999999.99").Trim + TdEnd()
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgArr(5), "999999999999.99").Trim + TdEnd()
                            lxBody += "</tr>"
                        End If
                        ' The group total row is printed whenever pGroupTotArr is passed, even for
                        ' one row. It uses the same index layout as pgArr.
                        If Not IsNothing(pGroupTotArr) Then
                            lxBody += "<tr>"
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            lxBody += TdStart(20, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "Group's Total" + TdEnd()
                            If ChkInvAmt.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pGroupTotArr(4), "999999999999.99").Trim + TdEnd()
                            If ChkGoodsAmt.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pGroupTotArr(0), "999999999999.99").Trim + TdEnd()
                            If ChkTotCharge.Checked Then lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pGroupTotArr(1), "999999999999.99").Trim + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pGroupTotArr(2), "999999999999.99").Trim + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pGroupTotArr(6), "999999999999.99").Trim + TdEnd()
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pGroupTotArr(5), "999999999999.99").Trim + TdEnd()
                            lxBody += "</tr>"
                        End If
                        lxBody += "</table>"
                    ' Scope 2 shows every amount column, whatever the check boxes say. Its eleven
                    ' header cells match the fixed caption span of 11.
                    Case 2
                        lxBody = lxBody & "<table border=1 width=690 style=""border-collapse: collapse"" " & "" &
                         "bordercolor=""#000000"">"
                        ' Unlike scope 1, the caption is never split at "<br>". Any "<br>" in it
                        ' stays inside one cell.
                        If OptDateSup.Checked = False And OptDateCust.Checked = False Then
                            lxBody += "<tr height=25>" & TdStart(100, 11, 0, "L", 2, "Arial", "", True) + IIf(ChkLastVal.Trim = "", HtmlSpace(0), ChkLastVal) & TdEnd() + "</tr>"
                        End If
                        lxBody += "<tr>" + TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "Date" + TdEnd()
                        lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "Voucher#" + TdEnd()
                        ' In this scope the label follows OptCustNm: "Supplier" when it is
                        ' checked, "Customer" otherwise.
                        lxBody += TdStart(20, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + IIf(OptCustNm.Checked, "Supplier", "Customer") + TdEnd()
                        lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "Invoice Date" + TdEnd()
                        lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "Invoice#" + TdEnd()
                        lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Invoice Value" + TdEnd()
                        lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Goods Value" + TdEnd()
                        lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Total Charges" + TdEnd()
                        lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Net Value" + TdEnd()
                        lxBody += TdStart(5, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Commission @" + TdEnd()
                        lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "Commission Value" + TdEnd()
                        lxBody += "</tr>"
                        For iLooP = 0 To TransArr.Count - 1
                            lxBody += "<tr>"
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial") + TransArr(iLooP)(0) + TdEnd()
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial") + TransArr(iLooP)(1) + TdEnd()
                            If OptCustNm.Checked Then
                                lCellVal = TransArr(iLooP)(2)
                                lCellVal += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(iLooP)(3)) <> "", "<br>", "") & TransArr(iLooP)(3), "")
                                lCellVal += IIf(ChkPlace.Checked, IIf(Trim(TransArr(iLooP)(4)) <> "", "<br>", "") & TransArr(iLooP)(4), "")
                            Else
                                lCellVal = TransArr(iLooP)(5)
                                lCellVal += IIf(ChkGSTIN.Checked, IIf(Trim(TransArr(iLooP)(6)) <> "", "<br>", "") & TransArr(iLooP)(6), "")
                                lCellVal += IIf(ChkPlace.Checked, IIf(Trim(TransArr(iLooP)(7)) <> "", "<br>", "") & TransArr(iLooP)(7), "")
                            End If
                            lxBody += TdStart(20, 0, 0, "VTL", FontSize, "Arial") + lCellVal + TdEnd()
                            ' Item 16 is a collection of linked invoice lines. When it is empty,
                            ' the voucher's own amounts fill the row, and the invoice date,
                            ' invoice number and rate cells stay blank.
                            If TransArr(iLooP)(16).Count = 0 Then
                                lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial") + "" + TdEnd()
                                lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial") + "" + TdEnd()
                                lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(14), "999999999999.99").Trim + TdEnd()
                                lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(10), "999999999999.99").Trim + TdEnd()
                                lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(11), "999999999999.99").Trim + TdEnd()
                                lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(12), "999999999999.99").Trim + TdEnd()
                                lxBody += TdStart(5, 0, 0, "VTR", FontSize, "Arial") + "" + TdEnd()
                                lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(18), "999999999999.99").Trim + TdEnd()
                                lxBody += "</tr>"
                            Else
                                ' pgb is declared inside the voucher loop, so its five sums
                                ' restart at zero for every voucher. Indices 0 to 4 hold invoice,
                                ' goods, charges, net and commission.
                                Dim pgb(4) As Double
                                For i As Integer = 0 To TransArr(iLooP)(16).Count - 1
                                    ' The first invoice line completes the row already opened with
                                    ' the voucher's date, voucher and party cells. Later lines
                                    ' open their own row and pad those three columns with blanks
                                    ' so the columns stay aligned.
                                    If i > 0 Then
                                        lxBody += "<tr>"
                                        lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial") + "" + TdEnd()
                                        lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial") + "" + TdEnd()
                                        lxBody += TdStart(20, 0, 0, "VTL", FontSize, "Arial") + "" + TdEnd()
                                    End If
                                    ' Invoice line layout: 1 invoice date, 2 invoice number, 3
                                    ' invoice value, 4 goods, 6 charges, 7 net, 9 commission rate,
                                    ' 10 commission value.
                                    lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial") + TransArr(iLooP)(16)(i)(1) + TdEnd()
                                    lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial") & TransArr(iLooP)(16)(i)(2) + TdEnd()
                                    lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(16)(i)(3), "999999999999.99").Trim + TdEnd()
                                    lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(16)(i)(4), "999999999999.99").Trim + TdEnd()
                                    lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(16)(i)(6), "999999999999.99").Trim + TdEnd()
                                    lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(16)(i)(7), "999999999999.99").Trim + TdEnd()
                                    ' The rate uses a shorter "99.99" picture, unlike the amount
                                    ' columns.
                                    lxBody += TdStart(5, 0, 0, "VTR", FontSize, "Arial") & Transform(TransArr(iLooP)(16)(i)(9), "99.99").Trim & TdEnd()
                                    lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial") + Transform(TransArr(iLooP)(16)(i)(10), "999999999999.99").Trim + TdEnd()
                                    lxBody += "</tr>"
                                    ' Val reads only the leading numeric part of its text, so
                                    ' these sums assume plain numbers without separators. For two
                                    ' lines with commission 150.50 and 49.50, pgb(4) ends at 200.
                                    pgb(0) += Val(TransArr(iLooP)(16)(i)(3))
                                    pgb(1) += Val(TransArr(iLooP)(16)(i)(4))
                                    pgb(2) += Val(TransArr(iLooP)(16)(i)(6))
                                    pgb(3) += Val(TransArr(iLooP)(16)(i)(7))
                                    pgb(4) += Val(TransArr(iLooP)(16)(i)(10))
                                Next i
                                ' The subtotal appears only for vouchers with two or more invoice
                                ' lines. Its blank cells cover date, voucher, party, invoice date
                                ' and invoice number.
                                If TransArr(iLooP)(16).Count > 1 Then
                                    lxBody += "<tr>"
                                    lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                                    lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                                    lxBody += TdStart(20, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                                    lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                                    lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                                    ' Subtotals and the grand totals below use a nine-digit
                                    ' picture, narrower than the twelve-digit one used for line
                                    ' amounts.
                                    lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgb(0), "999999999.99").Trim + TdEnd()
                                    lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgb(1), "999999999.99").Trim + TdEnd()
                                    lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgb(2), "999999999.99").Trim + TdEnd()
                                    lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgb(3), "999999999.99").Trim + TdEnd()
                                    lxBody += TdStart(5, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                                    lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgb(4), "999999999.99").Trim + TdEnd()
                                    lxBody += "</tr>"
                                End If
                            End If
                        Next iLooP
                        ' The grand total repeats pgArr's layout but has no received column in
                        ' this scope, so index 6 is not shown. No group total row is written for
                        ' scope 2.
                        If TransArr.Count > 1 Then
                            lxBody += "<tr>"
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            lxBody += TdStart(20, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            lxBody += TdStart(5, 0, 0, "VTL", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            ' pgArr(4) comes first because the invoice value column precedes
                            ' goods, charges and net in this layout.
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgArr(4), "999999999.99").Trim + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgArr(0), "999999999.99").Trim + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgArr(1), "999999999.99").Trim + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgArr(2), "999999999.99").Trim + TdEnd()
                            lxBody += TdStart(5, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + "" + TdEnd()
                            lxBody += TdStart(8, 0, 0, "VTR", FontSize, "Arial", "E6E6E6") + Transform(pgArr(5), "999999999.99").Trim + TdEnd()
                            lxBody += "</tr>"
                        End If
                        lxBody += "</table>"
                End Select
                ' The reset replaces the caller's lists, not just clears them, because the
                ' parameters are ByRef. Any other reference the caller holds to the old lists
                ' still sees the old rows.
                DataArr = New ArrayList()
                TransArr = New ArrayList()
                ' afill runs only after the totals have been written into the markup, so whatever
                ' it does to pgArr cannot affect this table.
                afill(pgArr, 0, 0)
            End If
        Catch ex As Exception
            ' On any exception a message box is shown and the reset above is skipped. The method
            ' then returns whatever markup was built so far, which can end without a closing tag.
            MsgBox(Err.Description)
        End Try
        ' Callers receive an empty string both for no rows and for a failure before the first
        ' append.
        Return lxBody
    End Function

End Class
End Namespace
