Namespace ValriLio
Partial Module GSTStatement

    ''' <summary>Opens an HTML table: its id, width, height (none when not above 0), border and background.</summary>
    Public Function StartHtmlTable(ByVal xId As Object, ByVal xWidth As Object, ByVal xHeight As Integer, ByVal xBorder As Integer, ByVal xBgColor As String) As String
        Return "<table id=" & xId.ToString & " width=" & xWidth.ToString & IIf(xHeight > 0, " height=" & xHeight, "") & " border=" & xBorder & " cellspacing=0 cellpadding=0 bgcolor=" & xBgColor & ">"
    End Function

    Public Function EndHtmlTable() As String
        Return "</table>"
    End Function

    ''' <summary>The annexures of a detail statement: {description, its documents} a kind of supply.</summary>
    Private AnnexArr As ArrayList

    ''' <summary>
    ''' The GST statement (PrintOpt's PRN_GSTSTATEMENT) of the month chosen on REPGST (GMonthId;
    ''' GPartyId above 0 limits it to a party): FillReportArr's figures under IStateHeader, a line
    ''' a kind of supply with its taxable value, SGST, CGST, IGST, cess, tax and value with tax,
    ''' the totals, the input tax credit and the tax payable. RdSemi adds the rate-wise lines under
    ''' each kind, RdDet lists its documents in annexures.
    ''' </summary>
    Public Sub PrintStatement()
        FillReportArr(GPartyId, GMonthId)
        AnnexArr = New ArrayList
        IStateHeader()
        filestr += StartHtmlTable("TBStatement", 690, -1, 1, "#FFFFFF")
        filestr += SpecWriteLine("Particulars", "Taxable value", "SGST", "CGST", "Value with tax", BORDERALL, , True, "IGST", "Cess", "Total tax")
        filestr += SpecWriteLine("A. OUTWARD SUPPLIES", "", "", "", "", BORDERALL, , True)
        StatementLine("Taxable supplies within the state", 86, SaleArr)
        StatementLine("Inter-state taxable supplies", 81, InterSaleArr)
        StatementLine("Exempted supplies", 61, ExmSaleArr)
        StatementLine("Exports", 66, ExpSaleArr)
        StatementLine("Nil rated supplies", 71, NilSaleArr)
        StatementLine("Non-GST supplies", 76, NonSaleArr)
        StatementLine("Zero rated supplies", 201, ZeroSaleArr)
        StatementLine("Advances received within the state", 141, AdvRecArr)
        StatementLine("Inter-state advances received", 136, InterAdvRecArr)
        StatementLine("Notes against sales", 171, DbNoteArr)
        StatementLine("Notes against purchases", 161, AdvPaidAdjArr)
        StatementLine("Total outward supplies", 51, Nothing, True)
        filestr += SpecWriteLine("B. INWARD SUPPLIES ON REVERSE CHARGE", "", "", "", "", BORDERALL, , True)
        StatementLine("Purchases within the state", 156, RevCPurcArr)
        StatementLine("Inter-state purchases", 151, interRevCPurcArr)
        StatementLine("Imports", 176, ImpRevCPurcArr)
        StatementLine("Advances paid", 146, RevCAdvPaidArr)
        StatementLine("Total inward supplies on reverse charge", 191, Nothing, True)
        filestr += SpecWriteLine("C. INWARD SUPPLIES AND INPUT TAX CREDIT", "", "", "", "", BORDERALL, , True)
        StatementLine("Taxable purchases within the state", 116, PurcArr)
        StatementLine("Inter-state taxable purchases", 111, InterPurcArr)
        StatementLine("Imports", 96, ImpPurcArr)
        StatementLine("Exempted purchases", 91, ExmPurcArr)
        StatementLine("Nil rated purchases", 101, NilPurcArr)
        StatementLine("Non-GST purchases", 106, NonPurcArr)
        StatementLine("Zero rated purchases", 206, ZeroPurcArr)
        StatementLine("Expenditure", BORDERTOPBOTTOMRIGHT, ExArr)
        StatementLine("Capital expenditure", BORDERLEFTBOTTOM, CapExArr)
        StatementLine("Notes in sales against purchases", 36, AdvRecAdjArr)
        StatementLine("Notes in purchases", 41, CrNoteArr)
        StatementLine("Total inward supplies", 56, Nothing, True)
        StatementLine("Input tax not claimable", 181, Nothing)
        StatementLine("Input tax credit", 196, Nothing, True)
        filestr += SpecWriteLine("D. ADVANCES PAID AND OPENING STOCK", "", "", "", "", BORDERALL, , True)
        StatementLine("Advances paid within the state", 131, AdvPaidArr)
        StatementLine("Inter-state advances paid", 126, Nothing)
        StatementLine("Opening stock", 1, OpArr)
        ' The tax on the outward supplies and on the reverse charge, less the input tax credit.
        Dim xRow As Object = GRepArr(1)
        Dim xPay(4) As Double
        For xCol As Integer = 1 To 4
            xPay(xCol) = xRow(51 + xCol) + xRow(191 + xCol) - xRow(196 + xCol)
        Next
        filestr += StatementRow("Tax payable (A + B - input tax credit)", Nothing, xPay(1), xPay(2), xPay(3), xPay(4), True)
        filestr += EndHtmlTable()
        For xAnx As Integer = 0 To AnnexArr.Count - 1
            Dim xDocs As ArrayList = AnnexArr(xAnx)(1)
            filestr += PrintAnnexure(xAnx + 1, AnnexArr(xAnx)(0), xDocs, IIf(xDocs(0).Length = 5, 1, IIf(xDocs(0).Length = 17, 2, 3)))
        Next
    End Sub

    ''' <summary>A line of the statement from GRepArr(1)'s five columns from xCol, and the kind's rate-wise lines or annexure.</summary>
    Private Sub StatementLine(ByVal xDesc As String, ByVal xCol As Integer, ByVal xArr As ArrayList, Optional ByVal xBold As Boolean = False)
        Dim xRow As Object = GRepArr(1)
        filestr += StatementRow(xDesc, xRow(xCol), xRow(xCol + 1), xRow(xCol + 2), xRow(xCol + 3), xRow(xCol + 4), xBold)
        If IsNothing(xArr) OrElse xArr.Count = 0 Then Exit Sub
        If REPGST.RdSemi.Checked Then
            For Each xRate In xArr
                filestr += StatementRow(HtmlSpace(3) & "@ " & xRate(1) & "%", xRate(2), xRate(3), xRate(4), xRate(5), xRate(6), False)
            Next
        ElseIf REPGST.RdDet.Checked Then
            AnnexArr.Add(New Object() {xDesc, xArr})
        End If
    End Sub

    ''' <summary>A row: taxable value (blank when Nothing), SGST, CGST, IGST, cess, their total and the value with tax.</summary>
    Private Function StatementRow(ByVal xDesc As String, ByVal xTaxable As Object, ByVal xSGST As Object, ByVal xCGST As Object, ByVal xIGST As Object, ByVal xCess As Object, ByVal xBold As Boolean) As String
        Dim xVal() As Double = {CDbl(xTaxable), CDbl(xSGST), CDbl(xCGST), CDbl(xIGST), CDbl(xCess)}
        Dim xTax As Double = xVal(1) + xVal(2) + xVal(3) + xVal(4)
        Return SpecWriteLine(xDesc, IIf(IsNothing(xTaxable), "", Format(xVal(0), "0.00")), Format(xVal(1), "0.00"), Format(xVal(2), "0.00"), IIf(IsNothing(xTaxable), "", Format(xVal(0) + xTax, "0.00")), BORDERALL, , xBold, Format(xVal(3), "0.00"), Format(xVal(4), "0.00"), Format(xTax, "0.00"))
    End Function

End Module
End Namespace
