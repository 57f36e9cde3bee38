' Builds one HTML report for the stock and order options on this form and leaves the finished text
' in plbs.filestr. The radio buttons pick the report: goods inward/outward register, stock summary
' with or without breakup, closing stock valuation, pending purchase or sales order register, or
' production plan register; one option is passed to SpecPrnPagSRegs instead. Selected goods and
' parties are read from the grids into arrays, turned into SQL filter strings, and used to read
' rows through OleDb readers on structY.Con (transaction tables) and structC.Con (goods and group
' masters). Each row becomes an object array, and the placeholder tokens in prnarr tell
' plbs.PrintReportArr where to put its cells in the template. The order and plan registers first
' reset and then write back cleared and pending quantities, so those tables change each time the
' report runs.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports MessagingToolkit.Barcode
Namespace ValriLio
Partial Public Class GSTKREG
    Inherits System.Windows.Forms.Form

#Region "Stock Register"

    ''' <summary>
    ''' Returns True whenever it reaches the end; the report itself is returned through
    ''' plbs.filestr, and for the order and plan registers also through plbs.PrintFileName.
    ''' </summary>
    Function R_StkReg()
        Dim pTrx As Long
        Dim RStr As Object
        Dim pDateArr(2) As Object
        ' pGDtl and pPDtl hold serial numbers of ticked goods and parties from index 1 upward;
        ' slot 0 is never filled, and each array starts with two slots.
        Dim pGDtl(1), pParty(1) As Double
        Dim pPDtl(1) As Double
        Dim mFromDt, mToDt As Long
        Dim mType As Long
        Dim mCntr As Integer
        Dim pTotAmt As Object
        Dim pGroup As Boolean
        Dim mTotStr As String = ""
        Dim TotStr As String

        pGroup = ChkGroup.Checked
        pDateArr(1) = DtFrom.SetDateInSaveFormat
        pDateArr(2) = DtTo.SetDateInSaveFormat

        ' Nested IIf maps the report option to a type code: register 1, summary 2, summary with
        ' breakup 3, goods stock detail 4, closing stock 6, and 1 when none of these is checked.
        mType = IIf(RdGIOReg.Checked, 1, IIf(RdStkSumm.Checked, 2, IIf(RdStkSummBrk.Checked, 3, IIf(RdGoodStockDet.Checked, 4, IIf(RdClStock.Checked, 6, 1)))))

        ' pTrx is set to 1 here and not changed anywhere in this method, so the pTrx = 1 tests in
        ' the summary branch always pass.
        pTrx = 1
        ' The order registers override the stock type only when OrderRepFlag is set; if more than
        ' one of these buttons were checked, the last test that matches wins (plan 9 over sales 8
        ' over purchase 7).
        If OrderRepFlag = True Then
            If RdPurcOrderReg.Checked = True Then
                mType = 7
            End If
            If RdSaleOrderReg.Checked = True Then
                mType = 8
            End If
            If RdProdPlan.Checked = True Then
                mType = 9
            End If
        End If

        ' Resetting pPDtl to two slots means that with no party ticked, index 1 stays 0, and the
        ' PARTY= filters built later from it still get one term.
        ReDim pPDtl(1)
        Try
            ' Reading the party grid is wrapped so that a bad cell value ends the scan silently,
            ' keeping whatever serial numbers were collected before it.
            If RdPSSel.Checked = True Then
                mCntr = 1
                For cnt As Integer = 0 To DgParty.RowCount - 1
                    If CBool(DgParty.Item(Me.DgPTick.Name, cnt).Value) = True Then
                        ReDim Preserve pPDtl(mCntr)
                        pPDtl(mCntr) = DgParty.Item(Me.DgPSrNo.Name, cnt).Value
                        mCntr += 1
                    End If
                Next
            End If
        Catch ex As Exception

        End Try

        TotStr = ""
        Try
            ' Ticked goods rows fill pGDtl from index 1. For example, ticking goods 5 and 9 gives
            ' pGDtl = {0, 5, 9} and TotStr = " WHERE SRNO IN(5,9)". Because pGDtl already has two
            ' slots, the Length > 1 test also passes when nothing is ticked, giving SRNO IN(0).
            If RdAll.Checked = False And TxtGoodsNm.Text.Trim <> "" Then
                mCntr = 1
                For cnt As Integer = 0 To DgGoodsH.RowCount - 1
                    If CBool(DgGoodsH.Item(Me.DgGDMark.Name, cnt).Value) = True Then
                        ReDim Preserve pGDtl(mCntr)
                        pGDtl(mCntr) = DgGoodsH.Item(Me.DgHGSrNo.Name, cnt).Value
                        mCntr += 1
                    End If
                Next
                If pGDtl.Length > 1 Then
                    TotStr = " WHERE SRNO IN("
                    For ii As Integer = 1 To pGDtl.Length - 1
                        TotStr += IIf(ii = 1, "", ",") & pGDtl(ii)
                    Next
                    TotStr += ")"
                End If
            End If
        Catch ex As Exception

        End Try
        ' The goods type filter is added whenever RdAll is off: GTYPE=1 when RdSr is checked,
        ' otherwise GTYPE=0, joined with AND if a goods list already opened the WHERE clause.
        If RdAll.Checked = False Then
            TotStr += IIf(TotStr.Trim <> "", " AND ", " WHERE ") & "GTYPE=" & IIf(RdSr.Checked = True, 1, 0)
        End If


        Select Case mType
            Case 9
                ' Template choice depends on CboOrdRepType: index 0 loads the plain plan register,
                ' and any other index loads the goods-wise layout.
                plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\" & IIf(CboOrdRepType.SelectedIndex = 0, "GPRODPLANREG", "GPRODPLANSEMI") & ".Html")
                Dim Pstr As New ArrayList
                Dim MainArr As New ArrayList
                ' RstArr has seven cells (0 to 6), and prnarr has eight: slot 0 later receives the
                ' row list, and slots 1 to 7 hold the placeholder tokens that line up with RstArr
                ' cells 0 to 6.
                Dim RstArr(6) As Object
                Dim prnarr(RstArr.Length) As Object
                Dim ff As Integer = 0
                Dim vGroupid As Integer
                prnarr(1) = "?dt?"
                prnarr(2) = "?ino?"
                prnarr(3) = "?party?"
                prnarr(4) = "?gn?"
                prnarr(5) = "?oqty?"
                prnarr(6) = "?dqty?"
                prnarr(7) = "?pqty?"

                pTotAmt = 0

                vGroupid = 0
                If TxtGroup.Text.Trim <> "" Then
                    ' The last HelpValues entry of the group box is taken as the group id; its
                    ' name from GGROUP prefixes the title, and later rows of other groups are
                    ' skipped.
                    vGroupid = TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1)
                    GPSREG.SetReportHead(Pstr, GetValue(structC.Con, "SELECT GNAME FROM GGROUP WHERE SRNO = " & vGroupid, False) & " - PRODUCTION PLAN REGISTER" & IIf(CboOrdRepType.SelectedIndex = 1, " (Goods wise)", ""), False, "")
                Else
                    GPSREG.SetReportHead(Pstr, "PRODUCTION PLAN REGISTER" & IIf(CboOrdRepType.SelectedIndex = 1, " (Goods wise)", ""), False, "")
                End If

                If RdAnnaul.Checked = True Then
                    Pstr.Add(New Object() {"?frdate?", ""})
                Else
                    ' The ?period? token is removed only for a dated report; for the annual option
                    ' it stays in the template for PrintReportArr to handle.
                    plbs.filestr = plbs.filestr.Replace("?period?", "")
                    Pstr.Add(New Object() {"?frdate?", IIf(pDateArr(1) <> "", "From " & DtFrom.Text, "") & IIf(pDateArr(2) <> "", " to " & DtTo.Text, "")})
                End If

                ' These replaces act on the whole template text, so every "Order" and "Party" in
                ' it, headings included, becomes "Plan" and "Executive".
                plbs.filestr = plbs.filestr.Replace("Order", "Plan")
                plbs.filestr = plbs.filestr.Replace("Party", "Executive")

                Dim mPPartyOrdDtl, mJPartyOrdDtl, mOrdDtl, mPriOrdDtl As String
                Dim ArrEnd As Integer = -1
                Dim pObj As Object = Nothing
                Dim mGroupNm, mDirTot As String
                mDirTot = ""

                mPPartyOrdDtl = ""
                mJPartyOrdDtl = ""
                mOrdDtl = ""

                Dim pQty(3) As Double
                Dim pStkQty(4) As Double
                Dim pAmtTot As Double = 0

                ' TotStr is rebuilt here as a bare " GOODS IN(...)" condition with no WHERE
                ' keyword, because the plan query adds " WHERE " itself; the GTYPE condition built
                ' above is dropped for this report.
                TotStr = ""

                Try
                    If RdAll.Checked = False And TxtGoodsNm.Text.Trim <> "" Then
                        mCntr = 1
                        For cnt As Integer = 0 To DgGoodsH.RowCount - 1
                            If CBool(DgGoodsH.Item(Me.DgGDMark.Name, cnt).Value) = True Then
                                ReDim Preserve pGDtl(mCntr)
                                pGDtl(mCntr) = DgGoodsH.Item(Me.DgHGSrNo.Name, cnt).Value
                                mCntr += 1
                            End If
                        Next
                        If pGDtl.Length > 1 Then
                            TotStr = " GOODS IN("
                            For ii As Integer = 1 To pGDtl.Length - 1
                                TotStr += IIf(ii = 1, "", ",") & pGDtl(ii)
                            Next
                            TotStr += ")"
                        End If
                    End If
                Catch ex As Exception

                End Try

                ' For goods-wise output the header placeholders are filled once, then
                ' GetHtmTableInfo cuts the template at the <PSREC> block. pObj(2) and pObj(3) are
                ' the text before and after that block, and the per-goods HTML is later placed
                ' between them.
                If CboOrdRepType.SelectedIndex = 0 Then
                    mPPartyOrdDtl = " ORDER BY PDATE,PLANNO,GNAME"
                Else
                    mPPartyOrdDtl = " ORDER BY GNAME,PDATE,EXECNM"
                    Pstr.Add(New Object() {"?desc?", "Goods"})
                    plbs.filestr = plbs.PrintReportArr(Pstr, plbs.filestr)
                    Pstr = New ArrayList
                    pObj = GetHtmTableInfo("<PSREC>", "</PSREC>", plbs.filestr)
                    If IsNothing(pObj(2)) = False Then
                        plbs.filestr = pObj(2) & pObj(3)
                    End If
                End If

                mGroupNm = ""

                Dim OrdArr As New ArrayList

                ' Every plan row is reset to nothing cleared and all pending before recalculation,
                ' so rows outside the date range keep these reset values after the report runs.
                DBQuery(structY.Con, "UPDATE GPRODPLAN SET CLRQTY=0,PENDQTY=QTY", False, True, "")

                ' Production-in detail rows get PSORDFLAG reset to their quantity, so the
                ' PSORDFLAG<>0 condition given to GetUptoStockOrder starts with each of those rows
                ' eligible again.
                DBQuery(structY.Con, "UPDATE GGOODDET SET PSORDFLAG=QTY WHERE FLAG=" & PROD_IN, False, True, "")


                Cmd = New OleDb.OleDbCommand("SELECT * FROM GPRODPLAN" & IIf(TotStr.Trim = "", "", " WHERE " & TotStr) & mPPartyOrdDtl, structY.Con)
                Dr = Cmd.ExecuteReader
                Do While Dr.Read
                    ' The group check needs a master lookup on the other connection, because
                    ' GPRODPLAN rows carry only the goods serial number.
                    If vGroupid <> 0 AndAlso Val(GetValue(structC.Con, "SELECT GGROUP FROM GGOODS WHERE SRNO = " & Dr("GOODS"), True)) <> vGroupid Then Continue Do
                    ' GetUptoStockOrder is called for every plan row read, including rows dated
                    ' outside the range, in the order of the ORDER BY. It matches production-in
                    ' rows on or after the plan date and fills OrdArr with detail rows.
                    pStkQty = GetUptoStockOrder(Dr("GOODS"), pDateArr, Dr("QTY"), "PSORDFLAG<>0 AND FLAG=" & PROD_IN & " AND VAL(DATE)>=" & Dr("PDATE") & "", OrdArr)

                    ' Only plans dated inside the selected range are printed and written back.
                    If Dr("PDATE") >= DtFrom.SetDateInSaveFormat And Dr("PDATE") <= DtTo.SetDateInSaveFormat Then
                        Select Case CboOrdRepType.SelectedIndex
                            Case 1
                                ' In goods-wise mode a change of goods name (trimmed,
                                ' case-insensitive) flushes the rows collected so far through
                                ' PartyGoodsWiseOrderDetail, adding a page break or <br> only
                                ' after the first block. On the very first row mGroupNm is blank,
                                ' so the call is made before any row is collected.
                                If mGroupNm.Trim.ToLower <> Dr("GNAME").ToString.Trim.ToLower Then
                                    mJPartyOrdDtl += IIf(mJPartyOrdDtl.Trim = "", "", IIf(ChkPagebreak.Checked = True, plbs.PAGEBREAK, "<br>")) & PartyGoodsWiseOrderDetail(MainArr, Pstr, prnarr, mGroupNm, pObj, pTrx, pQty)
                                    mGroupNm = Dr("GNAME").ToString
                                    ff = 0
                                End If
                                If mGroupNm.Trim = "" Then
                                    mGroupNm = Dr("GNAME").ToString
                                End If
                            Case Else
                                ' In register mode ff goes back to 0 on every row, so the
                                ' repeat-blanking below applies only to the goods-wise layout.
                                ff = 0
                        End Select
                        ' ReDim without Preserve gives each row a new array. MainArr keeps a
                        ' reference to every row it holds, so reusing one array would overwrite
                        ' all earlier rows.
                        ReDim RstArr(RstArr.Length - 1)

                        RstArr(0) = SetDateInShowFormat(Dr("PDATE").ToString)
                        RstArr(1) = Dr("PLANNO")
                        RstArr(2) = Dr("EXECNM").ToString.Trim
                        RstArr(3) = Dr("GNAME").ToString.Trim
                        RstArr(4) = Dr("QTY")
                        ' The cleared quantity is the sum of the first two stock figures from
                        ' GetUptoStockOrder. For example, a plan of 100 with 30 and 10 matched
                        ' gives 40 cleared and 60 balance, and these are stored as CLRQTY and
                        ' PENDQTY below.
                        RstArr(5) = pStkQty(1) + pStkQty(2) 'Pending Qty
                        RstArr(6) = RstArr(4) - RstArr(5) 'Bal Qty

                        ' For later rows of the same block, repeated cells are blanked: the goods
                        ' name in goods-wise mode, otherwise the date, plan number and executive.
                        If ff > 0 Then
                            If CboOrdRepType.SelectedIndex = 1 Then
                                RstArr(3) = ""
                            Else
                                RstArr(0) = ""
                                RstArr(1) = ""
                                RstArr(2) = ""
                            End If
                        End If

                        MainArr.Add(RstArr)
                        ff += 1

                        ' pQty(1) to pQty(3) accumulate plan, cleared and balance totals, which
                        ' are handed to PartyGoodsWiseOrderDetail with each block.
                        pQty(1) += RstArr(4) 'PO
                        pQty(2) += RstArr(5) 'PEND
                        pQty(3) += RstArr(6) 'BAL

                        DBQuery(structY.Con, "UPDATE GPRODPLAN SET CLRQTY=" & RstArr(5) & ",PENDQTY=" & RstArr(6) & " WHERE SRNO=" & Dr("SRNO"), False, True, "")

                        ' With detail rows requested and matches found, the plan row's cells are
                        ' wrapped in <b> and the matched rows from OrdArr are placed directly
                        ' under it.
                        If ChkGroup.Checked = True And OrdArr.Count > 0 Then
                            For ii As Integer = 0 To RstArr.Length - 1
                                MainArr(MainArr.Count - 1)(ii) = "<b>" & MainArr(MainArr.Count - 1)(ii) & "</b>"
                            Next
                            MainArr.AddRange(OrdArr)
                        End If
                    End If
                Loop
                DisposeCmd(Cmd, Dr, Nothing)
                ' Register mode renders all rows in one PSREC1 block using a shallow copy of
                ' prnarr; goods-wise mode flushes the last block and places all blocks between the
                ' pieces saved in pObj.
                If CboOrdRepType.SelectedIndex = 0 Then
                    prnarr(0) = MainArr
                    Pstr.Add(New Object() {"PSREC1", prnarr.Clone})
                    plbs.filestr = plbs.PrintReportArr(Pstr, plbs.filestr)
                Else
                    mJPartyOrdDtl += IIf(mJPartyOrdDtl.Trim = "", "", IIf(ChkPagebreak.Checked = True, plbs.PAGEBREAK, "<br>")) & PartyGoodsWiseOrderDetail(MainArr, Pstr, prnarr, mGroupNm, pObj, pTrx, pQty)
                    plbs.filestr = pObj(2) & mJPartyOrdDtl & pObj(3)
                End If

                plbs.PrintFileName = IIf(CboOrdRepType.SelectedIndex = 0, "GPRODPLANREG", "GPRODPLANSEMI")

            Case 7, 8

                ' Template choice works as for the plan register: index 0 plain and other indexes
                ' grouped. Indexes 1 and 2 differ only in sort order and the ?desc? label.
                plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\" & IIf(CboOrdRepType.SelectedIndex = 0, "GORDPENDREG", "GORDPENDSEMI") & ".Html")

                Dim Pstr As New ArrayList
                Dim MainArr As New ArrayList
                Dim RstArr(6) As Object
                Dim prnarr(RstArr.Length) As Object
                Dim ff As Integer = 0
                Dim vOnoStr As String

                prnarr(1) = "?dt?"
                prnarr(2) = "?ino?"
                prnarr(3) = "?party?"
                prnarr(4) = "?gn?"
                prnarr(5) = "?oqty?"
                prnarr(6) = "?dqty?"
                prnarr(7) = "?pqty?"

                pTotAmt = 0

                GPSREG.SetReportHead(Pstr, "PENDING " & IIf(RdSaleOrderReg.Checked = True, "SALES", "PURCHASE") & " ORDER REGISTER" & IIf(CboOrdRepType.SelectedIndex = 1, " (Goods wise)", IIf(CboOrdRepType.SelectedIndex = 2, " (Party wise)", "")), False, "")

                If RdAnnaul.Checked = True Then
                    Pstr.Add(New Object() {"?frdate?", ""})
                Else
                    plbs.filestr = plbs.filestr.Replace("?period?", "")
                    Pstr.Add(New Object() {"?frdate?", IIf(pDateArr(1) <> "", "From " & DtFrom.Text, "") & IIf(pDateArr(2) <> "", " to " & DtTo.Text, "")})
                End If

                ' The order number heading mentions invoice numbers only when the detail rows,
                ' which list matching bills, are included.
                plbs.filestr = plbs.filestr.Replace("?onostr?", IIf(ChkGroup.Checked = True, "Order No./<br> Invoice No.", "Order No."))

                Dim pPartyOrdDtl, pJobPartyOrdDtl, pOrdDtl As String
                Dim ArrEnd As Integer = -1
                Dim pObj As Object = Nothing
                Dim mGroupNm, pDirTot, pTotStr As String
                pDirTot = ""
                pPartyOrdDtl = ""
                pJobPartyOrdDtl = ""
                pOrdDtl = ""

                Dim pQty(3) As Double
                Dim pStkQty(4) As Double
                Dim pAmtTot As Double = 0

                TotStr = ""

                Try
                    If RdAll.Checked = False And TxtGoodsNm.Text.Trim <> "" Then
                        mCntr = 1
                        For cnt As Integer = 0 To DgGoodsH.RowCount - 1
                            If CBool(DgGoodsH.Item(Me.DgGDMark.Name, cnt).Value) = True Then
                                ReDim Preserve pGDtl(mCntr)
                                pGDtl(mCntr) = DgGoodsH.Item(Me.DgHGSrNo.Name, cnt).Value
                                mCntr += 1
                            End If
                        Next
                        If pGDtl.Length > 1 Then
                            TotStr = " GOODS IN("
                            For ii As Integer = 1 To pGDtl.Length - 1
                                TotStr += IIf(ii = 1, "", ",") & pGDtl(ii)
                            Next
                            TotStr += ")"
                        End If
                    End If
                Catch ex As Exception

                End Try

                ' Sort order drives the grouping: index 0 by date and number, index 2 by party
                ' name, index 1 by goods name, and the group break tests below compare the same
                ' column.
                If CboOrdRepType.SelectedIndex = 0 Then
                    pPartyOrdDtl = " ORDER BY ORDDATE,ORDNO,PARTYNM,GNAME"
                Else
                    If CboOrdRepType.SelectedIndex = 2 Then
                        pPartyOrdDtl = " ORDER BY PARTYNM,ORDDATE,ORDNO,GNAME"
                        Pstr.Add(New Object() {"?desc?", "Party"})
                    Else
                        pPartyOrdDtl = " ORDER BY GNAME,ORDDATE,ORDNO,PARTYNM"
                        Pstr.Add(New Object() {"?desc?", "Goods"})
                    End If
                    plbs.filestr = plbs.PrintReportArr(Pstr, plbs.filestr)
                    Pstr = New ArrayList
                    pObj = GetHtmTableInfo("<PSREC>", "</PSREC>", plbs.filestr)
                    If IsNothing(pObj(2)) = False Then
                        plbs.filestr = pObj(2) & pObj(3)
                    End If
                End If

                mGroupNm = ""

                Dim OrdArr As New ArrayList
                ' OrdMap ties the detail rows found for a GOrdGoods serial number in the second
                ' pass to the same goods line when it is printed in the third pass.
                Dim OrdMap As New Hashtable

                ' All detail rows get PSORDFLAG reset to QTY before matching, so each run
                ' allocates bills to orders from scratch.
                DBQuery(structY.Con, "UPDATE GGOODDET SET PSORDFLAG=QTY", False, True, "")

                ' ENTFLAG separates sales from purchase entries in GOPORDER; rows from this table
                ' are printed with "(O/p)" after the order number.
                pTotStr = " WHERE ENTFLAG=" & IIf(RdSaleOrderReg.Checked = True, GOpOrder.OPTOPSALEORDER, GOpOrder.OPTOPPURCHASEORDER)

                ' Ticked parties become an OR chain. For example, pPDtl = {0, 12, 15} adds " AND
                ' (PARTY=12 OR PARTY=15)". pTotStr already holds a WHERE here, so AND is the
                ' branch taken.
                If TxtPartyNm.Text.Trim <> "" Then
                    If RdPSSel.Checked = True Then
                        pTotStr &= IIf(pTotStr <> "", " AND ", " WHERE ")
                        pTotStr += " ("
                        For ii As Integer = 1 To pPDtl.Length - 1
                            pTotStr += IIf(ii > 1, " OR ", "") & "PARTY=" & pPDtl(ii)
                        Next
                        pTotStr += ")"

                    End If
                End If

                ' TotStr has no WHERE of its own here, so it is joined with AND after the ENTFLAG
                ' condition.
                Cmd = New OleDb.OleDbCommand("SELECT * FROM GOPORDER" & pTotStr & IIf(TotStr.Trim = "", "", " AND " & TotStr) & pPartyOrdDtl, structY.Con)
                Dr = Cmd.ExecuteReader
                Do While Dr.Read
                    ' Purchase orders are matched against inward bill, opening and sales-return
                    ' rows, and sales orders against outward bill and purchase-return rows. Within
                    ' each branch the IIf for Type resolves to G_IN and G_OUT respectively, and
                    ' matches must be for the same party and dated on or after the order.
                    If RdPurcOrderReg.Checked = True Then
                        pStkQty = GetUptoStockOrder(Dr("GOODS"), pDateArr, Dr("QTY"), "PARTY=" & Dr("PARTY") & " AND PSORDFLAG<>0 AND (FLAG=" & OPEN_IN & " OR FLAG=" & BILL_IN & " OR FLAG=" & RET_SALE & ") AND Type=" & IIf(RdPurcOrderReg.Checked = True, Transactions.G_IN, Transactions.G_OUT) & " AND VAL(DATE)>=" & Dr("ORDDATE") & "", OrdArr)
                    Else
                        pStkQty = GetUptoStockOrder(Dr("GOODS"), pDateArr, Dr("QTY"), "PARTY=" & Dr("PARTY") & " AND PSORDFLAG<>0 AND (FLAG=" & BILL_OUT & " OR FLAG=" & RET_PURC & ") AND Type=" & IIf(RdPurcOrderReg.Checked = True, Transactions.G_IN, Transactions.G_OUT) & " AND VAL(DATE)>=" & Dr("ORDDATE") & "", OrdArr)
                    End If

                    If Dr("ORDDATE") >= DtFrom.SetDateInSaveFormat And Dr("ORDDATE") <= DtTo.SetDateInSaveFormat Then
                        Select Case CboOrdRepType.SelectedIndex
                            Case 1
                                If mGroupNm.Trim.ToLower <> Dr("GNAME").ToString.Trim.ToLower Then
                                    pJobPartyOrdDtl += IIf(pJobPartyOrdDtl.Trim = "", "", IIf(ChkPagebreak.Checked = True, plbs.PAGEBREAK, "<br>")) & PartyGoodsWiseOrderDetail(MainArr, Pstr, prnarr, mGroupNm, pObj, pTrx, pQty)
                                    mGroupNm = Dr("GNAME").ToString
                                    ff = 0
                                End If
                                If mGroupNm.Trim = "" Then
                                    mGroupNm = Dr("GNAME").ToString
                                End If
                            Case 2
                                If mGroupNm.Trim.ToLower <> Dr("PARTYNM").ToString.Trim.ToLower Then
                                    pJobPartyOrdDtl += IIf(pJobPartyOrdDtl.Trim = "", "", IIf(ChkPagebreak.Checked = True, plbs.PAGEBREAK, "<br>")) & PartyGoodsWiseOrderDetail(MainArr, Pstr, prnarr, mGroupNm, pObj, pTrx, pQty)
                                    mGroupNm = Dr("PARTYNM").ToString
                                    ff = 0
                                End If
                                If mGroupNm.Trim = "" Then
                                    mGroupNm = Dr("PARTYNM").ToString
                                End If
                            Case Else
                                ff = 0
                        End Select
                        ReDim RstArr(RstArr.Length - 1)
                        RstArr(0) = SetDateInShowFormat(Dr("ORDDATE").ToString)
                        RstArr(1) = Dr("ORDNO") & "(O/p)"
                        RstArr(2) = Dr("PARTYNM").ToString.Trim
                        RstArr(3) = Dr("GNAME").ToString.Trim
                        RstArr(4) = Dr("QTY")
                        ' Sales orders take the third stock figure as cleared, while purchase
                        ' orders sum the first two, as in the plan register.
                        RstArr(5) = IIf(RdSaleOrderReg.Checked = True, pStkQty(3), pStkQty(1) + pStkQty(2)) 'Pending Qty
                        RstArr(6) = RstArr(4) - RstArr(5) 'Bal Qty

                        If ff > 0 Then
                            If CboOrdRepType.SelectedIndex = 1 Then
                                RstArr(3) = ""
                            Else
                                RstArr(0) = ""
                                RstArr(1) = ""
                                RstArr(2) = ""
                            End If
                        End If

                        MainArr.Add(RstArr)
                        ff += 1

                        pQty(1) += RstArr(4) 'PO
                        pQty(2) += RstArr(5) 'PEND
                        pQty(3) += RstArr(6) 'BAL

                        ' Unlike the plan register, the row is bolded and OrdArr appended whenever
                        ' detail rows are requested, even when OrdArr is empty.
                        If ChkGroup.Checked = True Then
                            For ii As Integer = 0 To RstArr.Length - 1
                                MainArr(MainArr.Count - 1)(ii) = "<b>" & MainArr(MainArr.Count - 1)(ii) & "</b>"
                            Next
                            MainArr.AddRange(OrdArr)
                        End If

                    End If
                Loop
                DisposeCmd(Cmd, Dr, Nothing)

                ' The second and third passes filter on the order form header (GOrdForm) by its
                ' own ENTFLAG values, plus the same party chain.
                pTotStr = " WHERE ENTFLAG=" & IIf(RdSaleOrderReg.Checked = True, GOrdForm.OPTSALEORDER, GOrdForm.OPTPURCHASEORDER)

                If TxtPartyNm.Text.Trim <> "" Then
                    If RdPSSel.Checked = True Then
                        pTotStr &= IIf(pTotStr <> "", " AND ", " WHERE ")
                        pTotStr += " ("
                        For ii As Integer = 1 To pPDtl.Length - 1
                            pTotStr += IIf(ii > 1, " OR ", "") & "PARTY=" & pPDtl(ii)
                        Next
                        pTotStr += ")"
                    End If
                End If

                ' mFldName names the date column of the rows being read: ORDDATE for goods lines,
                ' switched to QDATE when delivery schedule details are used.
                Dim mFldName As String = "ORDDATE"

                Dim pInQty As Double = 0
                Dim pGoodsRate As Double = 0

                If ChkOrdQtyDet.Checked = True Then

                    ' The schedule rows, or the goods lines, are reset to nothing cleared and full
                    ' quantity pending before matching, within the same goods filter.
                    DBQuery(structY.Con, "UPDATE GORDQTYDET SET CLRQTY=0,PSORDFLAG=QTY" & IIf(TotStr.Trim = "", "", " WHERE " & TotStr), False, True, "")

                    mFldName = "QDATE"
                    ' The sort clause is upper-cased before ORDDATE is replaced, so the schedule
                    ' table is sorted on QDATE whatever case the clause was written in.
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GORDQTYDET" & IIf(TotStr.Trim = "", "", " WHERE " & TotStr) & pPartyOrdDtl.ToUpper.Replace("ORDDATE", "QDATE"), structY.Con)
                Else
                    DBQuery(structY.Con, "UPDATE GOrdGoods SET CLRQTY=0,PSORDFLAG=QTY" & IIf(TotStr.Trim = "", "", " WHERE " & TotStr), False, True, "")
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GOrdGoods" & IIf(TotStr.Trim = "", "", " WHERE " & TotStr) & pPartyOrdDtl, structY.Con)
                End If


                Dr = Cmd.ExecuteReader
                Do While Dr.Read
                    ' The lookup returns the header serial number only when the linked order form
                    ' passes the ENTFLAG and party filters; a positive value means this line
                    ' belongs to a qualifying order. pAmtTot is reused to hold that id.
                    pAmtTot = GetValue(structY.Con, "SELECT SRNO FROM GOrdForm" & pTotStr & " AND SRNO=" & Dr("SLINK"), True)
                    If pAmtTot > 0 Then

                        If RdPurcOrderReg.Checked = True Then
                            pStkQty = GetUptoStockOrder(Dr("GOODS"), pDateArr, Dr("QTY"), "PARTY=" & Dr("PARTY") & " AND PSORDFLAG<>0 AND (FLAG=" & OPEN_IN & " OR FLAG=" & BILL_IN & " OR FLAG=" & RET_SALE & ") AND Type=" & IIf(RdPurcOrderReg.Checked = True, Transactions.G_IN, Transactions.G_OUT) & " AND VAL(DATE)>=" & Dr(mFldName) & "", OrdArr)
                        Else
                            pStkQty = GetUptoStockOrder(Dr("GOODS"), pDateArr, Dr("QTY"), "PARTY=" & Dr("PARTY") & " AND PSORDFLAG<>0 AND (FLAG=" & BILL_OUT & " OR FLAG=" & RET_PURC & ") AND Type=" & IIf(RdPurcOrderReg.Checked = True, Transactions.G_IN, Transactions.G_OUT) & " AND VAL(DATE)>=" & Dr(mFldName) & "", OrdArr)
                        End If
                        ' Each goods line keeps its own detail rows for the third pass.
                        If ChkGroup.Checked And Not ChkOrdQtyDet.Checked Then OrdMap(CStr(Dr("SRNO"))) = OrdArr

                        ' Only lines dated inside the range are written back; the others keep
                        ' CLRQTY 0 and PSORDFLAG = QTY from the reset above.
                        If Dr(mFldName) >= DtFrom.SetDateInSaveFormat And Dr(mFldName) <= DtTo.SetDateInSaveFormat Then
                            Try
                                pInQty = IIf(RdSaleOrderReg.Checked = True, pStkQty(3), pStkQty(1) + pStkQty(2)) 'Pending Qty
                                ' pGoodsRate holds a remaining quantity here, not a rate:
                                ' PSORDFLAG (equal to QTY after the reset) minus the cleared
                                ' amount. For example, 50 ordered with 20 cleared leaves 30.
                                pGoodsRate = Dr("PSORDFLAG") - (pInQty)
                                DBQuery(structY.Con, "UPDATE " & IIf(ChkOrdQtyDet.Checked = True, "GORDQTYDET", "GOrdGoods") & " SET CLRQTY=" & pInQty & ",PSORDFLAG=" & pGoodsRate & " WHERE SRNO=" & Dr("SRNO"), True, True, "")
                            Catch ex As Exception
                                MsgBox(Err.Description)
                            End Try
                        End If

                    End If
                Loop
                DisposeCmd(Cmd, Dr, Nothing)

                Try
                    ' With schedules, each goods line is rebuilt from its schedule rows. For
                    ' example, schedules of 40 and 60 with 10 and 60 remaining give CLRQTY 100 -
                    ' 70 = 30 and PSORDFLAG 70. A line without schedules gets 0 and 0, and pStkQty
                    ' serves only as scratch space.
                    If ChkOrdQtyDet.Checked = True Then
                        Cmd = New OleDb.OleDbCommand("SELECT * FROM GOrdGoods" & IIf(TotStr.Trim = "", "", " WHERE " & TotStr) & pPartyOrdDtl, structY.Con)
                        Dr = Cmd.ExecuteReader
                        Do While Dr.Read
                            pStkQty(1) = Val(GetValue(structY.Con, "SELECT SUM(QTY) FROM GORDQTYDET WHERE GSRNO=" & Dr("SRNO"), True))
                            If pStkQty(1) > 0 Then
                                pStkQty(2) = Val(GetValue(structY.Con, "SELECT SUM(PSORDFLAG) FROM GORDQTYDET WHERE GSRNO=" & Dr("SRNO"), True))
                            Else
                                pStkQty(2) = 0
                            End If
                            DBQuery(structY.Con, "UPDATE GOrdGoods SET CLRQTY=" & pStkQty(1) - pStkQty(2) & ",PSORDFLAG=" & pStkQty(2) & " WHERE SRNO=" & Dr("SRNO"), False, True, "")
                        Loop
                        DisposeCmd(Cmd, Dr, Nothing)
                    End If
                Catch ex As Exception
                    DisposeCmd(Cmd, Dr, Nothing)
                    MsgBox(Err.Description)
                End Try

                ' The third pass reads the goods lines again so the report prints the CLRQTY and
                ' PSORDFLAG values just written, rather than values computed in memory.
                Cmd = New OleDb.OleDbCommand("SELECT * FROM GOrdGoods" & IIf(TotStr.Trim = "", "", " WHERE " & TotStr) & pPartyOrdDtl, structY.Con)
                Dr = Cmd.ExecuteReader
                Do While Dr.Read
                    pAmtTot = GetValue(structY.Con, "SELECT SRNO FROM GOrdForm" & pTotStr & " AND SRNO=" & Dr("SLINK"), True)
                    If pAmtTot > 0 Then
                        ' Printing always filters on the order date, even when the quantities were
                        ' worked out from schedule dates.
                        Dim filtflg As Boolean = Dr("ORDDATE") >= DtFrom.SetDateInSaveFormat And Dr("ORDDATE") <= DtTo.SetDateInSaveFormat
                        If filtflg = True Then
                            Select Case CboOrdRepType.SelectedIndex
                                Case 1
                                    If mGroupNm.Trim.ToLower <> Dr("GNAME").ToString.Trim.ToLower Then
                                        pJobPartyOrdDtl += IIf(pJobPartyOrdDtl.Trim = "", "", IIf(ChkPagebreak.Checked = True, plbs.PAGEBREAK, "<br>")) & PartyGoodsWiseOrderDetail(MainArr, Pstr, prnarr, mGroupNm, pObj, pTrx, pQty)
                                        mGroupNm = Dr("GNAME").ToString
                                        ff = 0
                                    End If
                                    If mGroupNm.Trim = "" Then
                                        mGroupNm = Dr("GNAME").ToString
                                    End If
                                Case 2
                                    If mGroupNm.Trim.ToLower <> Dr("PARTYNM").ToString.Trim.ToLower Then
                                        pJobPartyOrdDtl += IIf(pJobPartyOrdDtl.Trim = "", "", IIf(ChkPagebreak.Checked = True, plbs.PAGEBREAK, "<br>")) & PartyGoodsWiseOrderDetail(MainArr, Pstr, prnarr, mGroupNm, pObj, pTrx, pQty)
                                        mGroupNm = Dr("PARTYNM").ToString
                                        ff = 0
                                    End If
                                    If mGroupNm.Trim = "" Then
                                        mGroupNm = Dr("PARTYNM").ToString
                                    End If
                                Case Else
                                    ' In register mode a new order header resets ff, so the lines
                                    ' of one order show date, number and party only once. ArrEnd
                                    ' starts at -1, so the first line always counts as new.
                                    If ArrEnd <> pAmtTot Then
                                        ArrEnd = CInt(pAmtTot)
                                        ff = 0
                                    End If
                            End Select
                            ReDim RstArr(RstArr.Length - 1)
                            RstArr(0) = SetDateInShowFormat(Dr("ORDDATE").ToString)
                            RstArr(1) = Dr("ORDNO")
                            RstArr(2) = Dr("PARTYNM").ToString.Trim
                            RstArr(3) = Dr("GNAME").ToString.Trim
                            RstArr(4) = Dr("QTY")
                            RstArr(5) = Dr("CLRQTY")
                            RstArr(6) = Dr("PSORDFLAG")

                            If ff > 0 Then
                                If CboOrdRepType.SelectedIndex = 1 Then
                                    RstArr(3) = ""
                                Else
                                    RstArr(0) = ""
                                    RstArr(1) = ""
                                    RstArr(2) = ""
                                End If

                            Else
                                ' In detail mode, the first line of each new block after the first
                                ' gets a row of empty cells above it as a spacer.
                                If ChkGroup.Checked = True And MainArr.Count > 0 Then
                                    Dim rfill(RstArr.Length - 1) As Object
                                    rfill(0) = ""
                                    rfill(1) = ""
                                    rfill(2) = ""
                                    rfill(3) = ""
                                    rfill(4) = ""
                                    rfill(5) = ""
                                    rfill(6) = ""
                                    MainArr.Add(rfill)
                                End If
                            End If

                            MainArr.Add(RstArr)
                            ff += 1

                            pQty(1) += RstArr(4) 'PO
                            pQty(2) += RstArr(5) 'PEND
                            pQty(3) += RstArr(6) 'BAL

                            If ChkGroup.Checked = True Then
                                For ii As Integer = 0 To RstArr.Length - 1
                                    ' Only non-empty cells are wrapped in bold tags; blanked cells
                                    ' are set to an empty string so no empty tag pair is printed.
                                    If Len(MainArr(MainArr.Count - 1)(ii)) > 0 Then
                                        MainArr(MainArr.Count - 1)(ii) = "<b>" & MainArr(MainArr.Count - 1)(ii) & "</b>"
                                    Else
                                        MainArr(MainArr.Count - 1)(ii) = ""
                                    End If
                                Next
                                ' The detail rows the first pass kept for this goods line.
                                If OrdMap.ContainsKey(CStr(Dr("SRNO"))) Then MainArr.AddRange(OrdMap(CStr(Dr("SRNO"))))
                            End If

                            ' RstArr is already in MainArr by reference, so appending schedule
                            ' lines to its cells here still changes the printed row.
                            Try
                                If ChkOrdQtyDet.Checked = True Then
                                    Dim drsub As OleDbCommand
                                    Dim drsubr As OleDbDataReader
                                    ' Schedules are read for this order header and this goods line
                                    ' only, in date then quantity order.
                                    drsub = New OleDbCommand("SELECT QDATE,QTY,QDATESTR,CLRQTY,PSORDFLAG FROM GORDQTYDET WHERE SLINK=" & pAmtTot & " AND GSRNO=" & Dr("SRNO") & " ORDER BY QDATE,QTY", structY.Con)
                                    drsubr = drsub.ExecuteReader
                                    Try
                                    Do While drsubr.Read
                                        ' Each delivery schedule is appended into the goods row's
                                        ' cells 3 to 6, separated by <BR>. A leading break is
                                        ' added only when the goods cell is blank.
                                        RstArr(3) &= IIf(RstArr(3) = "", "<BR>", "") & "<p style=""margin-top: 0; margin-bottom: 0"" align=""right""><I>" & SetDateInShowFormat(drsubr("QDATE").ToString) & "</I>"
                                        RstArr(4) &= "<BR><I>" & drsubr("QTY").ToString & "</I>"
                                        RstArr(5) &= "<BR><I>" & drsubr("CLRQTY") & "</I>"
                                        RstArr(6) &= "<BR><I>" & drsubr("PSORDFLAG") & "</I>"
                                    Loop
                                    Finally
                                    ' The Finally closes the schedule reader even if reading a row
                                    ' fails, before the outer Catch shows the error.
                                    DisposeCmd(drsub, drsubr, Nothing)
                                    End Try
                                End If
                            Catch ex As Exception
                                MsgBox(Err.Description)
                            End Try
                        End If
                    End If
                Loop
                DisposeCmd(Cmd, Dr, Nothing)

                ' Output is assembled as in the plan register; the file name gets a suffix of S
                ' for sales or P for purchase so the two registers are saved apart.
                If CboOrdRepType.SelectedIndex = 0 Then
                    prnarr(0) = MainArr
                    Pstr.Add(New Object() {"PSREC1", prnarr.Clone})
                    plbs.filestr = plbs.PrintReportArr(Pstr, plbs.filestr)
                Else
                    pJobPartyOrdDtl += IIf(pJobPartyOrdDtl.Trim = "", "", IIf(ChkPagebreak.Checked = True, plbs.PAGEBREAK, "<br>")) & PartyGoodsWiseOrderDetail(MainArr, Pstr, prnarr, mGroupNm, pObj, pTrx, pQty)
                    plbs.filestr = pObj(2) & pJobPartyOrdDtl & pObj(3)
                End If

                plbs.PrintFileName = IIf(CboOrdRepType.SelectedIndex = 0, "GORDPENDREG", "GORDPENDSEMI") & IIf(RdSaleOrderReg.Checked = True, "S", "P")


            Case 6
                ' Rate method code: lowest 2, highest 3, latest 4, master 5, otherwise 1. Codes
                ' below 5 ask GstTool.GGPurch_Rate for a rate; 5 uses the stored purchase rate as
                ' it is.
                Dim mCType As Integer = IIf(RdLowest.Checked = True, 2, IIf(RdHighest.Checked = True, 3, IIf(RdLatest.Checked = True, 4, IIf(RdMaster.Checked = True, 5, 1))))
                plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GSTKCLOSE.Html")


                Dim pPstr, MainArr As New ArrayList
                ' pRstArr has eight cells, and prnarr has nine: slot 0 for the rows and slots 1 to
                ' 8 for the column tokens in the same order.
                Dim pRstArr(7) As Object
                Dim prnarr(pRstArr.Length) As Object

                prnarr(1) = "?gn?"
                prnarr(2) = "?gs?"
                prnarr(3) = "?ost?"
                prnarr(4) = "?purc?"
                prnarr(5) = "?sale?"
                prnarr(6) = "?st?"
                prnarr(7) = "?prc?"
                prnarr(8) = "?amt?"

                pTotAmt = 0

                GPSREG.SetReportHead(pPstr, "GST CLOSING STOCK STATEMENT", False, "")

                If RdAnnaul.Checked = True Then
                    pPstr.Add(New Object() {"?frdate?", ""})
                Else
                    pPstr.Add(New Object() {"?frdate?", IIf(pDateArr(1) <> "", "From " & DtFrom.Text, "") & IIf(pDateArr(2) <> "", " to " & DtTo.Text, "")})
                End If

                ' Group-wise output reads the goods master ordered by group and, for each goods,
                ' its Gsubgoods row on the transaction connection. At each group change the
                ' finished page is closed with a TOTROW total under ?tamt?, added to mTotStr with
                ' a page break, and the total is reset.
                If pGroup = True Then
                    'here Group-Wise Details Also
                    Dim pGroupId As Integer = Nothing

                    mTotStr = ""
                    pGroupId = -1
                    Dim gCmd As New OleDb.OleDbCommand("SELECT * FROM Ggoods " & IIf(TxtGoodsNm.Text.Trim <> "", " WHERE SRNO = " & pGDtl(1), "") & " ORDER BY GGROUP", structC.Con)
                    Dim gDr As OleDb.OleDbDataReader
                    If TxtGroup.Text.Trim = "" Then
                        gCmd = New OleDb.OleDbCommand("SELECT * FROM Ggoods " & TotStr & " ORDER BY GGROUP", structC.Con)
                    Else
                        If TxtGroup.Text.Trim <> "" Then
                            ' The group condition from GetGroupCond is added to the goods and type
                            ' filter in TotStr, which is applied here to the goods master.
                            TotStr += IIf(TotStr.Trim <> "", " AND ", " WHERE ") & GetGroupCond()
                        End If
                        gCmd = New OleDb.OleDbCommand("SELECT * FROM Ggoods " & TotStr & " ORDER BY GGROUP", structC.Con)
                    End If
                    gDr = gCmd.ExecuteReader
                    Do While gDr.Read
                        If pGroupId <> gDr("GGROUP") Then
                            If MainArr.Count > 0 Then
                                prnarr(0) = MainArr
                                pPstr.Add(New Object() {"PSREC1", prnarr.Clone})
                                MainArr = New ArrayList
                                MainArr.Add(New Object() {plbs.Transform(pTotAmt, "99999999999.99")})
                                pPstr.Add(New Object() {"TOTROW", New Object() {MainArr, "?tamt?"}})
                                mTotStr += IIf(mTotStr.Trim = "", "", plbs.PAGEBREAK) & plbs.PrintReportArr(pPstr, plbs.filestr)
                                MainArr = New ArrayList
                                pPstr = New ArrayList
                                pTotAmt = 0
                            End If


                            ' Group 0 gets the plain title; other groups are prefixed with their
                            ' name. The first group finds pPstr already holding the head from
                            ' above, so only its title is replaced; the code treats entry 2 of
                            ' pPstr as the title pair.
                            If gDr("GGROUP") = 0 Then
                                If pPstr.Count = 0 Then
                                    GPSREG.SetReportHead(pPstr, "GST CLOSING STOCK STATEMENT", False, "")
                                    pPstr.Add(New Object() {"?frdate?", IIf(pDateArr(1) <> "", "From " & DtFrom.Text, "") & IIf(pDateArr(2) <> "", " to " & DtTo.Text, "")})
                                Else
                                    pPstr(2)(1) = "GST CLOSING STOCK STATEMENT"
                                End If
                            Else
                                If pPstr.Count = 0 Then
                                    GPSREG.SetReportHead(pPstr, GetValue(structC.Con, "SELECT GNAME FROM GGROUP WHERE SRNO = " & gDr("GGROUP"), True) & " - GST CLOSING STOCK STATEMENT", False, "")
                                    pPstr.Add(New Object() {"?frdate?", IIf(pDateArr(1) <> "", "From " & DtFrom.Text, "") & IIf(pDateArr(2) <> "", " to " & DtTo.Text, "")})
                                Else
                                    pPstr(2)(1) = GetValue(structC.Con, "SELECT GNAME FROM GGROUP WHERE SRNO = " & gDr("GGROUP"), True) & " - GST CLOSING STOCK STATEMENT"
                                End If
                            End If
                            pGroupId = gDr("GGROUP")
                        End If
                        Cmd = New OleDb.OleDbCommand("SELECT * FROM Gsubgoods WHERE SRNO = " & gDr("SRNO"), structY.Con)
                        Dr = Cmd.ExecuteReader
                        Do While Dr.Read
                            Dim pPRate As Double = 0
                            Dim CPurRate As Double = 0
                            If mCType < 5 Then
                                GstTool.GGPurch_Rate(mCType, Dr("srno"), pPRate, Dr("OpRate"), Dr("PurRate"))
                                ' Rounding is away from zero, so a rate of exactly 0.125 becomes
                                ' 0.13 rather than 0.12.
                                pPRate = Math.Round(pPRate, 2, MidpointRounding.AwayFromZero)
                            Else
                                pPRate = Dr("PurRate")
                            End If
                            ' The four stock figures from GetUptoStock fill the ?ost?, ?purc?,
                            ' ?sale? and ?st? columns in that order; the fourth is the quantity
                            ' that gets valued.
                            Dim pStkQty() As Double = GetUptoStock(Dr, pDateArr)

                            ' Goods whose fourth figure is zero are left out, and they add nothing
                            ' to the total.
                            If pStkQty(4) <> 0 Then
                                ReDim pRstArr(pRstArr.Length - 1)
                                pRstArr(0) = Dr("GNAME").ToString.Trim
                                ' A GTYPE of 1 prints "S" and anything else "G", matching the
                                ' GTYPE=1 filter used for RdSr.
                                pRstArr(1) = IIf(GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & Dr("srno"), True) = 1, "S", "G")
                                pRstArr(2) = plbs.Transform(pStkQty(1), "99999999.999")
                                pRstArr(3) = plbs.Transform(pStkQty(2), "99999999.999")
                                pRstArr(4) = plbs.Transform(pStkQty(3), "99999999.999")
                                pRstArr(5) = plbs.Transform(pStkQty(4), "99999999.999")
                                pRstArr(6) = plbs.Transform(pPRate, "99999999.99")
                                ' Value is quantity times the rounded rate. For example, 12.5
                                ' units at 40.00 gives 500.00, which is also added to the page
                                ' total.
                                pRstArr(7) = plbs.Transform(pStkQty(4) * pPRate, "9999999999.99")
                                MainArr.Add(pRstArr)
                                pTotAmt += pStkQty(4) * pPRate
                            End If
                        Loop
                        DisposeCmd(Cmd, Dr, Nothing)
                    Loop
                    DisposeCmd(gCmd, gDr, Nothing)

                    ' The last group is flushed here because the loop renders a page only when the
                    ' next group begins.
                    If MainArr.Count > 0 Then
                        prnarr(0) = MainArr
                        pPstr.Add(New Object() {"PSREC1", prnarr.Clone})

                        MainArr = New ArrayList
                        MainArr.Add(New Object() {plbs.Transform(pTotAmt, "99999999999.99")})
                        pPstr.Add(New Object() {"TOTROW", New Object() {MainArr, "?tamt?"}})
                        mTotStr += IIf(mTotStr.Trim = "", "", plbs.PAGEBREAK) & plbs.PrintReportArr(pPstr, plbs.filestr)
                    End If

                    plbs.filestr = mTotStr
                Else
                    ' Without grouping, the group condition cannot go into the Gsubgoods query,
                    ' which runs on the other connection, so each row is checked against GGOODS
                    ' and skipped when the lookup finds no serial number.
                    Dim pGrpCond As String = If(TxtGroup.Text.Trim <> "", GetGroupCond(), "")
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM Gsubgoods" & TotStr & " ORDER BY GNAME", structY.Con)
                    Dr = Cmd.ExecuteReader
                    Do While Dr.Read
                        If pGrpCond.Trim <> "" AndAlso Val(GetValue(structC.Con, "SELECT SRNO FROM GGOODS WHERE SRNO = " & Dr("srno") & " AND " & pGrpCond, True)) = 0 Then Continue Do
                        Dim pPRate As Double = 0
                        Dim CPurRate As Double = 0
                        If mCType < 5 Then
                            GstTool.GGPurch_Rate(mCType, Dr("srno"), pPRate, Dr("OpRate"), Dr("PurRate"))
                            pPRate = Math.Round(pPRate, 2, MidpointRounding.AwayFromZero)
                        Else
                            pPRate = Dr("PurRate")
                        End If
                        Dim pStkQty() As Double = GetUptoStock(Dr, pDateArr)

                        If pStkQty(4) <> 0 Then
                            ReDim pRstArr(pRstArr.Length - 1)
                            pRstArr(0) = Dr("GNAME").ToString.Trim
                            pRstArr(1) = IIf(GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & Dr("srno"), True) = 1, "S", "G")
                            pRstArr(2) = plbs.Transform(pStkQty(1), "99999999.999")
                            pRstArr(3) = plbs.Transform(pStkQty(2), "99999999.999")
                            pRstArr(4) = plbs.Transform(pStkQty(3), "99999999.999")
                            pRstArr(5) = plbs.Transform(pStkQty(4), "99999999.999")
                            pRstArr(6) = plbs.Transform(pPRate, "99999999.99")
                            pRstArr(7) = plbs.Transform(pStkQty(4) * pPRate, "9999999999.99")
                            MainArr.Add(pRstArr)
                            pTotAmt += pStkQty(4) * pPRate
                        End If
                    Loop
                    DisposeCmd(Cmd, Dr, Nothing)
                    prnarr(0) = MainArr
                    pPstr.Add(New Object() {"PSREC1", prnarr.Clone})
                    MainArr = New ArrayList
                    MainArr.Add(New Object() {plbs.Transform(pTotAmt, "99999999999.99")})
                    pPstr.Add(New Object() {"TOTROW", New Object() {MainArr, "?tamt?"}})
                    plbs.filestr = plbs.PrintReportArr(pPstr, plbs.filestr)
                End If

            Case 4

                ' This type is rendered wholly by SpecPrnPagSRegs from the grid selections and
                ' dates; this case leaves plbs.filestr untouched and keeps the return value only
                ' in RStr.
                RStr = SpecPrnPagSRegs(Me.Handle, pGDtl, pPDtl, pDateArr, mType)

            Case 1
                ' Detail rows with a zero type, flag or goods are deleted permanently from
                ' GGOODDET before the register is read.
                DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE TYPE = 0 OR FLAG=0 OR GOODS=0", False, True, "")
                plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GSTKGOODS.Html")
                Dim pPstr, MainArr As New ArrayList
                Dim pRstArr(9) As Object
                Dim prnarr(pRstArr.Length) As Object
                ' pTotalAmt(1) totals inward values and pTotalAmt(2) outward values for the footer
                ' row; afill starts both at zero.
                Dim pTotalAmt(2) As Double
                PrintModule.afill(pTotalAmt, 0, 0)
                Dim pLastDate, pPartyGroup, pPartyName As String
                Dim pOldPartyGroup, mQtyDec, mRateDec As Integer
                Dim pPartyId, pBpurc, pBsale As Boolean
                Try
                    prnarr(1) = "?dt?"
                    prnarr(2) = "?ty?"
                    prnarr(3) = "?gn?"
                    prnarr(4) = "?party?"
                    prnarr(5) = "?pgno?"
                    prnarr(6) = "?ino?"
                    prnarr(7) = "?pqt?"
                    prnarr(8) = "?rt?"
                    prnarr(9) = "?pamt?"
                    prnarr(10) = "?samt?"

                    GPSREG.SetReportHead(pPstr, "GST STOCK REGISTER", False, "")
                    pPstr.Add(New Object() {"?frdate?", IIf(pDateArr(1) <> "", "From " & DtFrom.Text, "") & IIf(pDateArr(2) <> "", " to " & DtTo.Text, "")})
                    pLastDate = ""
                    pPartyGroup = ""
                    pPartyName = ""
                    Dim TrnsStr As String = ""
                    Try
                        If RdAll.Checked = False Then
                            ' The register filters GGOODDET on its GOODS column, so it builds its
                            ' own goods list in TrnsStr, and only when a goods name has been
                            ' entered.
                            If TxtGoodsNm.Text.Trim <> "" AndAlso pGDtl.Length > 1 Then
                                TrnsStr = " WHERE GOODS IN("
                                For ii As Integer = 1 To pGDtl.Length - 1
                                    TrnsStr += IIf(ii = 1, "", ",") & pGDtl(ii).ToString
                                Next
                                TrnsStr += ")"
                            End If
                        End If
                    Catch ex As Exception

                    End Try

                    If RdSelGrp.Checked = True Then

                        If TxtGroup.HelpIDArr.Length > 1 Then
                            TotStr += IIf(TotStr.Trim = "", " WHERE ", " AND ") & "GGROUP IN("
                            For ii As Integer = 1 To TxtGroup.HelpIDArr.Length - 1
                                TotStr += IIf(ii = 1, "", ",") & TxtGroup.HelpIDArr(ii).ToString
                            Next
                            TotStr += ")"
                        End If
                    End If
                    ' The party filter is the same OR chain as in the order registers, joined to
                    ' any goods condition.
                    If TxtPartyNm.Text.Trim <> "" And RdPSSel.Checked = True Then
                        If TrnsStr <> "" Then
                            TrnsStr += " AND "
                        Else
                            TrnsStr += " WHERE "
                        End If
                        If RdPSSel.Checked = True Then
                            TrnsStr += " ("
                            For ii As Integer = 1 To pPDtl.Length - 1
                                TrnsStr += IIf(ii > 1, " OR ", "") & "PARTY=" & pPDtl(ii)
                            Next
                            TrnsStr += ")"
                        End If
                    End If
                    ' Dates are compared as numbers through VAL on the bracketed DATE column. Both
                    ' dates set give a range, one date gives a single bound, and neither adds a
                    ' date condition.
                    If DateModule.IsBlankDate(pDateArr(1)) = False And DateModule.IsBlankDate(pDateArr(2)) = False Then
                        If TrnsStr = "" Then
                            TrnsStr = " WHERE "
                        Else
                            TrnsStr += " AND "
                        End If
                        TrnsStr += "VAL([DATE]) >= " & Val(pDateArr(1)) & " AND VAL([DATE]) <= " & Val(pDateArr(2))
                    ElseIf DateModule.IsBlankDate(pDateArr(1)) = False Then
                        If TrnsStr = "" Then
                            TrnsStr = " WHERE "
                        Else
                            TrnsStr += " AND "
                        End If
                        TrnsStr += "VAL([DATE]) >= " & Val(pDateArr(1))
                    ElseIf DateModule.IsBlankDate(pDateArr(2)) = False Then
                        If TrnsStr = "" Then
                            TrnsStr = " WHERE "
                        Else
                            TrnsStr += " AND "
                        End If
                        TrnsStr += "VAL([DATE]) <= " & Val(pDateArr(2))
                    End If
                    If rdInReg.Checked = True Then
                        TrnsStr += IIf(TrnsStr.Trim = "", " WHERE ", " AND ") & "Type = " & Transactions.G_IN
                    ElseIf rdOutReg.Checked = True Then
                        TrnsStr += IIf(TrnsStr.Trim = "", " WHERE ", " AND ") & "Type = " & Transactions.G_OUT
                    End If
                    ' Each ticked document kind adds one OR term. Debit notes are outward rows
                    ' with either return flag, and credit notes are inward rows with either return
                    ' flag. The whole set is wrapped in parentheses below so the ORs do not escape
                    ' the surrounding ANDs.
                    Dim FlagStr As String = ""
                    If ChkPurc.Checked = True Then
                        FlagStr += "FLAG = " & BILL_IN
                    End If
                    If ChkSal.Checked = True Then
                        FlagStr += IIf(FlagStr.Trim = "", "", " OR ") & "FLAG = " & BILL_OUT
                    End If
                    If ChkDNote.Checked = True Then
                        FlagStr += IIf(FlagStr.Trim = "", "", " OR ") & "(Type = " & G_OUT & " AND (FLAG = " & RET_SALE & " OR FLAG = " & RET_PURC & "))"
                    End If
                    If ChkCNote.Checked = True Then
                        FlagStr += IIf(FlagStr.Trim = "", "", " OR ") & "(Type = " & G_IN & " AND (FLAG = " & RET_PURC & " OR FLAG = " & RET_SALE & "))"
                    End If
                    If ChkDChal.Checked = True Then
                        FlagStr += IIf(FlagStr.Trim = "", "", " OR ") & "FLAG = " & CHALL_OUT
                    End If
                    If ChkJIn.Checked = True Then
                        FlagStr += IIf(FlagStr.Trim = "", "", " OR ") & "FLAG = " & JOB_IN
                    End If
                    If ChkJOut.Checked = True Then
                        FlagStr += IIf(FlagStr.Trim = "", "", " OR ") & "FLAG = " & JOB_OUT
                    End If
                    If ChkProd.Checked = True Then
                        FlagStr += IIf(FlagStr.Trim = "", "", " OR ") & "FLAG = " & PROD_IN
                    End If
                    If ChkCons.Checked = True Then
                        FlagStr += IIf(FlagStr.Trim = "", "", " OR ") & "FLAG = " & PROD_OUT
                    End If
                    If ChkOthIN.Checked = True Then
                        FlagStr += IIf(FlagStr.Trim = "", "", " OR ") & "FLAG = " & OTH_IN
                    End If
                    If ChkOthOUT.Checked = True Then
                        FlagStr += IIf(FlagStr.Trim = "", "", " OR ") & "FLAG = " & OTH_OUT
                    End If
                    If chkOP.Checked = True Then
                        FlagStr += IIf(FlagStr.Trim = "", "", " OR ") & "FLAG = " & OPEN_IN
                    End If
                    If FlagStr.Trim <> "" Then
                        TrnsStr += IIf(TrnsStr.Trim = "", " WHERE ", " AND ") & "(" & FlagStr & ")"
                    End If

                    mTotStr = ""
                    pOldPartyGroup = -1

                    If pGroup = True And TxtGroup.Text.Trim = "" Then
                        structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM ggooddet" & TrnsStr & " ORDER BY GGROUP,DATE,FLAG", structY.Con)
                    Else
                        ' A group condition is applied unless the report is group-wise with no
                        ' group selected, in which case every group is included and split into
                        ' pages.
                        Dim GCond As String = GetGroupCond()
                        If GCond.Trim <> "" Then
                            TrnsStr += IIf(TrnsStr.Trim = "", " WHERE ", " AND ") & GCond
                        End If
                    End If
                    ' Sorting by group first keeps each group's rows together, which the page
                    ' break logic below depends on.
                    structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM ggooddet" & TrnsStr & " ORDER BY GGROUP,DATE,FLAG", structY.Con)
                    Try
                        structY.Dr = structY.Cmd.ExecuteReader
                    Catch ex As Exception
                        ' The rethrow is caught by the outer Catch of this case, which closes the
                        ' reader and shows the message.
                        Throw
                    End Try

                    Do While structY.Dr.Read
                        Try
                            ' GetPrintFlag decides whether the current row is printed and supplies
                            ' pLastDate, pPartyGroup and pPartyName, which fill the date and party
                            ' cells below.
                            If GetPrintFlag(pLastDate, pDateArr, pPDtl, pPartyGroup, pPartyName) = True Then
                                Try
                                    ' The goods type filter is applied per row through a master
                                    ' lookup. If that lookup fails, the empty Catch keeps the row.
                                    If RdAll.Checked = False Then
                                        If GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO=" & structY.Dr("GOODS"), True) <> IIf(RdSr.Checked = True, 1, 0) Then Continue Do
                                    End If
                                Catch
                                End Try
                                ' When the group changes, the finished page gets a footer row of
                                ' HTML spaces with the two totals in the amount cells, is rendered
                                ' into mTotStr, and the totals are reset.
                                If pGroup = True Then
                                    If pOldPartyGroup <> structY.Dr("GGROUP") Then
                                        If MainArr.Count > 0 Then
                                            ReDim pRstArr(pRstArr.Length - 1)
                                            PrintModule.afill(pRstArr, PrintModule.HtmlSpace(0), 0)
                                            pRstArr(8) = plbs.Transform(pTotalAmt(1), "9999999999.99")
                                            pRstArr(9) = plbs.Transform(pTotalAmt(2), "9999999999.99")

                                            MainArr.Add(pRstArr)
                                            PrintModule.afill(pTotalAmt, 0, 0)
                                            prnarr(0) = MainArr
                                            pPstr.Add(New Object() {"PSREC1", prnarr.Clone})

                                            mTotStr += IIf(mTotStr.Trim = "", "", plbs.PAGEBREAK) & plbs.PrintReportArr(pPstr, plbs.filestr)
                                            MainArr = New ArrayList
                                            pPstr = New ArrayList

                                        End If

                                        If structY.Dr("GGROUP") = 0 Then
                                            If pPstr.Count = 0 Then
                                                GPSREG.SetReportHead(pPstr, "GST STOCK REGISTER", False, "")
                                                pPstr.Add(New Object() {"?frdate?", IIf(pDateArr(1) <> "", "From " & DtFrom.Text, "") & IIf(pDateArr(2) <> "", " to " & DtTo.Text, "")})
                                            Else
                                                pPstr(2)(1) = "GST STOCK REGISTER"
                                            End If

                                        Else
                                            If pPstr.Count = 0 Then
                                                GPSREG.SetReportHead(pPstr, GetValue(structC.Con, "SELECT GNAME FROM GGROUP WHERE SRNO = " & structY.Dr("GGROUP"), True) & " - GST STOCK REGISTER", False, "")
                                                pPstr.Add(New Object() {"?frdate?", IIf(pDateArr(1) <> "", "From " & DtFrom.Text, "") & IIf(pDateArr(2) <> "", " to " & DtTo.Text, "")})
                                            Else
                                                pPstr(2)(1) = GetValue(structC.Con, "SELECT GNAME FROM GGROUP WHERE SRNO = " & structY.Dr("GGROUP"), True) & " - GST STOCK REGISTER"
                                            End If
                                        End If
                                        pOldPartyGroup = structY.Dr("GGROUP")
                                    End If
                                End If

                                ReDim pRstArr(pRstArr.Length - 1)

                                pRstArr(0) = SetDateInShowFormat(pLastDate)

                                ' For inward rows, the flag maps to o/p, SRet, Jin, Prod or Oin,
                                ' with Purc for any other flag; for outward rows it maps to PRet,
                                ' Jout, Chal, Cons or Oout, with Sale for any other flag.
                                pRstArr(1) = IIf(structY.Dr("Type") = G_IN, IIf(structY.Dr("Flag") = OPEN_IN, "o/p ", IIf(structY.Dr("Flag") = RET_SALE, "SRet", IIf(structY.Dr("Flag") = JOB_IN, "Jin", IIf(structY.Dr("Flag") = PROD_IN, "Prod", IIf(structY.Dr("Flag") = OTH_IN, "Oin", "Purc"))))), IIf(structY.Dr("Flag") = RET_PURC, "PRet", IIf(structY.Dr("Flag") = JOB_OUT, "Jout", IIf(structY.Dr("Flag") = CHALL_OUT, "Chal", IIf(structY.Dr("Flag") = PROD_OUT, "Cons", IIf(structY.Dr("Flag") = OTH_OUT, "Oout", "Sale"))))))
                                Dim pTrndType As Integer = 0
                                Dim pGRate As Double = structY.Dr("Rate")
                                Try
                                    ' For sale and purchase bills, the linked bill's trading
                                    ' account is looked up. If its BALANCE type is T_JOBEXPENSE,
                                    ' the row is relabelled JExp or JInv and valued at JGRate
                                    ' instead of Rate. A failed lookup keeps the normal label and
                                    ' rate.
                                    If structY.Dr("Flag") = BILL_IN Or structY.Dr("Flag") = BILL_OUT Then
                                        Dim pTrLink As Integer = GetValue(structY.Con, "SELECT TRADACC FROM " & IIf(structY.Dr("Flag") = BILL_OUT, "GSALE", "GPURCH") & " WHERE SRNO = " & structY.Dr("SLINK"), True)
                                        pTrndType = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO = " & pTrLink, True)
                                        If pTrndType = Transactions.T_JOBEXPENSE Then
                                            pRstArr(1) = "J" & IIf(structY.Dr("Flag") = BILL_OUT, "Exp", "Inv")
                                            pGRate = structY.Dr("JGRate")
                                        End If
                                    End If
                                Catch ex As Exception

                                End Try


                                ' The goods code is shown in brackets after the name only when it
                                ' is not blank.
                                pRstArr(2) = structY.Dr("GName").ToString.Trim & IIf(Tool.AllTrim(structY.Dr("GCode")) <> "", " [" & Tool.AllTrim(structY.Dr("GCode")) & "]", "")
                                pRstArr(3) = pPartyGroup
                                pRstArr(4) = pPartyName
                                pRstArr(5) = structY.Dr("RefNo").ToString.Trim
                                ' Display decimals come from the goods master. QTYDEC 3 gives the
                                ' mask "999999.999", and a RATEDEC of 0 falls back to two rate
                                ' decimals.
                                mQtyDec = GetValue(structC.Con, "SELECT QTYDEC FROM GGOODS WHERE SRNO = " & structY.Dr("Goods"), False)
                                mRateDec = GetValue(structC.Con, "SELECT RATEDEC FROM GGOODS WHERE SRNO = " & structY.Dr("Goods"), False)

                                ' Outward rows put their value in column 9 and add to
                                ' pTotalAmt(2); inward rows use column 8 and pTotalAmt(1). For
                                ' example, 4 units at 25 adds 100 to the matching side.
                                If structY.Dr("Type") = G_OUT Then
                                    pRstArr(6) = plbs.Transform(structY.Dr("Qty"), "999999." & Tool.Replicate("9", mQtyDec))
                                    pRstArr(7) = plbs.Transform(pGRate, "99999999." & Tool.Replicate("9", IIf(mRateDec > 0, mRateDec, 2)))
                                    pRstArr(8) = ""
                                    pRstArr(9) = plbs.Transform(structY.Dr("Qty") * pGRate, "9999999999.99")
                                    pTotalAmt(2) += structY.Dr("Qty") * pGRate
                                Else
                                    pRstArr(6) = plbs.Transform(structY.Dr("Qty"), "999999." & Tool.Replicate("9", mQtyDec))
                                    pRstArr(7) = plbs.Transform(pGRate, "99999999." & Tool.Replicate("9", IIf(mRateDec > 0, mRateDec, 2)))
                                    pRstArr(8) = plbs.Transform(structY.Dr("Qty") * pGRate, "9999999999.99")
                                    pRstArr(9) = ""
                                    pTotalAmt(1) += structY.Dr("Qty") * pGRate
                                End If

                                MainArr.Add(pRstArr)
                            End If
                        Catch ex As Exception
                            ' An error on one row is shown and that row is dropped, but reading
                            ' continues with the next row.
                            MsgBox(Err.Description, MsgBoxStyle.Critical)
                        End Try

                    Loop

                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)

                    ' Without grouping, a single footer with both totals is added only if any row
                    ' was printed; the page itself is rendered after the Try.
                    If pGroup = False Then
                        If MainArr.Count > 0 Then
                            ReDim pRstArr(pRstArr.Length - 1)
                            pRstArr(0) = ""
                            pRstArr(1) = ""
                            pRstArr(2) = ""
                            pRstArr(3) = ""
                            pRstArr(4) = ""
                            pRstArr(5) = ""
                            pRstArr(6) = ""
                            pRstArr(7) = ""
                            pRstArr(8) = plbs.Transform(pTotalAmt(1), "9999999999.99")
                            pRstArr(9) = plbs.Transform(pTotalAmt(2), "9999999999.99")

                            MainArr.Add(pRstArr)
                        End If
                        prnarr(0) = MainArr
                        pPstr.Add(New Object() {"PSREC1", prnarr.Clone})
                        MainArr = New ArrayList
                    End If

                Catch ex As Exception
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try

                ' The last group's page is closed here because pages are otherwise flushed only
                ' when the next group starts.
                If pGroup = True Then
                    If MainArr.Count > 0 Then
                        ReDim pRstArr(pRstArr.Length - 1)
                        PrintModule.afill(pRstArr, PrintModule.HtmlSpace(0), 0)
                        pRstArr(8) = plbs.Transform(pTotalAmt(1), "9999999999.99")
                        pRstArr(9) = plbs.Transform(pTotalAmt(2), "9999999999.99")

                        MainArr.Add(pRstArr)
                        PrintModule.afill(pTotalAmt, 0, 0)
                        prnarr(0) = MainArr
                        pPstr.Add(New Object() {"PSREC1", prnarr.Clone})

                        mTotStr += IIf(mTotStr.Trim = "", "", plbs.PAGEBREAK) & plbs.PrintReportArr(pPstr, plbs.filestr)
                    End If
                    plbs.filestr = mTotStr
                Else
                    plbs.filestr = plbs.PrintReportArr(pPstr, plbs.filestr)
                End If

            Case Else
                ' Type 2 uses the plain summary template; type 3 uses the BRK template, which has
                ' opening, purchase and sale columns.
                plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GSTKREG" & IIf(mType = 2, "", "BRK") & ".Html")
                Dim pPstr As New ArrayList
                Dim MainArr As New ArrayList
                ' The row holds the goods name plus one closing column for type 2, or plus
                ' opening, purchases, sales and closing for type 3.
                Dim RstArr(IIf(mType = 2, 1, 4)) As Object
                Dim prnarr(RstArr.Length) As Object
                Dim pTotalAmt As Double = 0

                prnarr(1) = "?goods?"
                If mType = 2 Then
                    prnarr(2) = "?cbal?"
                Else
                    prnarr(2) = "?obal?"
                    prnarr(3) = "?puyr?"
                    prnarr(4) = "?sayr?"
                    prnarr(5) = "?cbal?"
                End If

                GPSREG.SetReportHead(pPstr, "GST STOCK STATEMENT", False, "")

                If RdAnnaul.Checked = True Then
                    pPstr.Add(New Object() {"?frdate?", ""})
                Else
                    pPstr.Add(New Object() {"?frdate?", IIf(pDateArr(1) <> "", "From " & DtFrom.Text, "") & IIf(pDateArr(2) <> "", " to " & DtTo.Text, "")})
                End If

                If pGroup = True Then
                    'here Group-Wise Details Also
                    Dim pGroupId As Integer = Nothing

                    mTotStr = ""
                    pGroupId = -1
                    ' The summary fills the GDREC1 block instead of PSREC1 and has no total row,
                    ' so a group change only renders the page and starts a new one.
                    Dim gCmd As New OleDb.OleDbCommand("SELECT * FROM Ggoods " & TotStr & " ORDER BY GGROUP", structC.Con)
                    Dim gDr As OleDb.OleDbDataReader
                    If TxtGroup.Text.Trim <> "" Then
                        ' When a group is chosen, its id is the last HelpValues entry, added to
                        ' the goods and type filter.
                        gCmd = New OleDb.OleDbCommand("SELECT * FROM Ggoods " & TotStr & IIf(TotStr.Trim <> "", " AND ", " WHERE ") & "GGROUP=" & TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1) & " ORDER BY GGROUP", structC.Con)
                    End If
                    gDr = gCmd.ExecuteReader
                    Do While gDr.Read
                        If pGroupId <> gDr("GGROUP") Then
                            If MainArr.Count > 0 Then
                                prnarr(0) = MainArr
                                pPstr.Add(New Object() {"GDREC1", prnarr.Clone})
                                mTotStr += IIf(mTotStr.Trim = "", "", plbs.PAGEBREAK) & plbs.PrintReportArr(pPstr, plbs.filestr)
                                MainArr = New ArrayList
                                pPstr = New ArrayList
                            End If
                            If gDr("GGROUP") = 0 Then
                                If pPstr.Count = 0 Then
                                    GPSREG.SetReportHead(pPstr, "GST STOCK STATEMENT", False, "")
                                    pPstr.Add(New Object() {"?frdate?", IIf(pDateArr(1) <> "", "From " & DtFrom.Text, "") & IIf(pDateArr(2) <> "", " to " & DtTo.Text, "")})
                                Else
                                    pPstr(2)(1) = "GST STOCK STATEMENT"
                                End If
                            Else
                                If pPstr.Count = 0 Then
                                    GPSREG.SetReportHead(pPstr, GetValue(structC.Con, "SELECT GNAME FROM GGROUP WHERE SRNO = " & gDr("GGROUP"), True) & " - GST STOCK STATEMENT", False, "")
                                    pPstr.Add(New Object() {"?frdate?", IIf(pDateArr(1) <> "", "From " & DtFrom.Text, "") & IIf(pDateArr(2) <> "", " to " & DtTo.Text, "")})
                                Else
                                    pPstr(2)(1) = GetValue(structC.Con, "SELECT GNAME FROM GGROUP WHERE SRNO = " & gDr("GGROUP"), True) & " - GST STOCK STATEMENT"
                                End If
                            End If
                            pGroupId = gDr("GGROUP")
                        End If
                        Cmd = New OleDb.OleDbCommand("SELECT * FROM Gsubgoods WHERE SRNO = " & gDr("SRNO"), structY.Con)
                        Dr = Cmd.ExecuteReader
                        Do While Dr.Read
                            If pTrx = 1 Then
                                ReDim RstArr(RstArr.Length - 1)
                                RstArr(0) = Dr("GName").ToString.Trim
                                Dim pStkQty() As Double = GetUptoStock(Dr, pDateArr)
                                If mType = 2 Then
                                    ' A zero quantity prints as a padded underscore instead of
                                    ' 0.000, which keeps the column width.
                                    RstArr(1) = IIf(pStkQty(4) <> 0, plbs.Transform(pStkQty(4), "99999999.999"), Tool.Padl("_", 12, " "c))
                                Else
                                    RstArr(1) = IIf(pStkQty(1) <> 0, plbs.Transform(pStkQty(1), "99999999.999"), Tool.Padl("_", 12, " "c))
                                    RstArr(2) = IIf(pStkQty(2) <> 0, plbs.Transform(pStkQty(2), "99999999.999"), Tool.Padl("_", 12, " "c))
                                    RstArr(3) = IIf(pStkQty(3) <> 0, plbs.Transform(pStkQty(3), "99999999.999"), Tool.Padl("_", 12, " "c))
                                    RstArr(4) = IIf(pStkQty(4) <> 0, plbs.Transform(pStkQty(4), "99999999.999"), Tool.Padl("_", 12, " "c))
                                End If
                                MainArr.Add(RstArr)
                            End If
                        Loop
                        DisposeCmd(Cmd, Dr, Nothing)
                    Loop
                    DisposeCmd(gCmd, gDr, Nothing)

                    If MainArr.Count > 0 Then
                        prnarr(0) = MainArr
                        pPstr.Add(New Object() {"GDREC1", prnarr.Clone})
                        mTotStr += IIf(mTotStr.Trim = "", "", plbs.PAGEBREAK) & plbs.PrintReportArr(pPstr, plbs.filestr)
                    End If

                    plbs.filestr = mTotStr
                Else
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM Gsubgoods " & TotStr & " ORDER BY GNAME", structY.Con)
                    Dr = Cmd.ExecuteReader
                    Do While Dr.Read
                        If pTrx = 1 Then
                            ReDim RstArr(RstArr.Length - 1)
                            RstArr(0) = Dr("GName").ToString.Trim
                            Dim pStkQty() As Double = GetUptoStock(Dr, pDateArr)
                            If mType = 2 Then
                                RstArr(1) = IIf(pStkQty(4) <> 0, plbs.Transform(pStkQty(4), "99999999.999"), Tool.Padl("_", 12, " "c))
                            Else
                                RstArr(1) = IIf(pStkQty(1) <> 0, plbs.Transform(pStkQty(1), "99999999.999"), Tool.Padl("_", 12, " "c))
                                RstArr(2) = IIf(pStkQty(2) <> 0, plbs.Transform(pStkQty(2), "99999999.999"), Tool.Padl("_", 12, " "c))
                                RstArr(3) = IIf(pStkQty(3) <> 0, plbs.Transform(pStkQty(3), "99999999.999"), Tool.Padl("_", 12, " "c))
                                RstArr(4) = IIf(pStkQty(4) <> 0, plbs.Transform(pStkQty(4), "99999999.999"), Tool.Padl("_", 12, " "c))

                            End If
                            MainArr.Add(RstArr)
                        End If
                    Loop
                    DisposeCmd(Cmd, Dr, Nothing)

                    prnarr(0) = MainArr
                    ' Here prnarr is passed directly rather than cloned, since nothing changes it
                    ' after this single render.
                    pPstr.Add(New Object() {"GDREC1", prnarr})
                    plbs.filestr = plbs.PrintReportArr(pPstr, plbs.filestr)
                End If


        End Select
        ' Callers get True even when a case showed an error message and produced a partial report.
        Return True
    End Function

#End Region
End Class
End Namespace
