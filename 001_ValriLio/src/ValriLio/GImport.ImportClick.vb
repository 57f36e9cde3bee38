' Imports rows shown in the grid DGrdLst into the database, in one of three modes chosen by
' iOptFlag: party masters (S or C), goods masters (G), or sales and purchase invoices (SI or PI).
' Each mode can first wipe the old data of its kind after a Yes/No prompt, then copies every grid
' row into the itmp array and hands it to an import routine. Per-row errors are counted, the loop
' goes on, and the progress bar advances once per row. For invoices, any old-data wipe first
' undoes the old balance and stock effects, and a second pass afterwards recomputes each header's
' totals from its detail lines and posts balances and ledger entries.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports myGTOOL.GstTool

Namespace ValriLio
Partial Public Class GImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception outside the per-row and per-invoice handlers lands in the final Catch, so the
    ''' progress form is closed and the error text is shown instead of the success count.
    ''' </summary>
    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click
        Try
            ' itmp has ColumnCount + 1 slots and is reused for every row and every mode; each mode
            ' writes only its own index constants, and an index beyond that bound raises inside
            ' the row Try and counts as a failed row.
            Dim iRecCnt As Integer, itmp(DGrdLst.ColumnCount) As Object
            Dim iFailCnt As Integer = 0
            ' Maximum equals the row count and Step is 1, so one ShowProgress call per grid row
            ' fills the bar exactly, whether or not that row imported.
            PrgBar.ProgressBar1.Maximum = DGrdLst.RowCount : PrgBar.ProgressBar1.Value = 0 : PrgBar.ProgressBar1.Step = 1 : PrgBar.ShowPrgsForm("")
            If iOptFlag = "S" Or iOptFlag = "C" Then
                Dim iFldArr As ArrayList : iFldArr = Nothing
                ' The mapping file list is built only when MapFileNmArr is still Nothing, using
                ' the number in the two characters at position 212 of the selected format text;
                ' Val of the trimmed text gives 0 when those characters are not numeric.
                If IsNothing(MapFileNmArr) Then Call SetPartyMapFileNmArr(Val(Mid(CboFormat.Text, 212, 2).Trim()))
                ' The first mapping file under REPORTPATH is passed with iFldArr, and that same
                ' iFldArr then goes to ImportPartyMaster for every row.
                Call FillMapArr(REPORTPATH & "\" & MapFileNmArr(0), iFldArr)
                ' Answering No leaves the old data in place, and the import still runs and adds to
                ' it.
                If ChkRemOld.Checked = True Then
                    If MsgBox("Are you sure to remove 'OLD " & IIf(iOptFlag = "S", "Supplier", "Customer") & " Ledger party master data' before Import ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' Party rows and their BALANCE rows are removed together for the chosen
                        ' party type only, so the other party type's masters are untouched.
                        Call DBQuery(structC.Con, "DELETE FROM PARTY WHERE TYPE = " & IIf(iOptFlag = "C", T_CUSTOMER, T_SUPPLIER))
                        Call DBQuery(structC.Con, "DELETE FROM BALANCE WHERE TYPE = " & IIf(iOptFlag = "C", T_CUSTOMER, T_SUPPLIER))
                    End If
                End If
                ' A row whose copy or import throws is only counted in iFailCnt; the rows before
                ' it stay imported.
                For iRecCnt = 0 To DGrdLst.RowCount - 1
                    Try
                        itmp(ISRNO) = DGrdLst.Item("PSRNO", iRecCnt).Value : itmp(INAME) = DGrdLst.Item("PNAME", iRecCnt).Value
                        itmp(IGSTIN) = DGrdLst.Item("PGSTIN", iRecCnt).Value : itmp(IPAN) = DGrdLst.Item("PPAN", iRecCnt).Value
                        itmp(IMOBILENO) = DGrdLst.Item("PMOB", iRecCnt).Value : itmp(IADDR1) = DGrdLst.Item("PADD1", iRecCnt).Value
                        itmp(IADDR2) = DGrdLst.Item("PADD2", iRecCnt).Value : itmp(IAREA) = DGrdLst.Item("PAREA", iRecCnt).Value
                        itmp(ICITY) = DGrdLst.Item("PCITY", iRecCnt).Value : itmp(ISTATE) = DGrdLst.Item("PSTATE", iRecCnt).Value
                        itmp(IPINCODE) = DGrdLst.Item("PPIN", iRecCnt).Value : itmp(ISTD) = DGrdLst.Item("PSTD", iRecCnt).Value
                        itmp(IPHONE) = DGrdLst.Item("PPHONE", iRecCnt).Value : itmp(ICONTACTPERSON) = DGrdLst.Item("PCPERSON", iRecCnt).Value
                        itmp(IVENDORID) = DGrdLst.Item("PVID", iRecCnt).Value : itmp(IEMAILID) = DGrdLst.Item("PEMAIL", iRecCnt).Value
                        ' Val turns the opening balance text into a number, so "1500.50" becomes
                        ' 1500.5 and non-numeric text becomes 0.
                        itmp(IGSTRETTYPE) = DGrdLst.Item("PGSTRTYPE", iRecCnt).Value : itmp(IPOPBALANCE) = Val(DGrdLst.Item("POPBALANCE", iRecCnt).Value)
                        Call ImportPartyMaster(itmp, iFldArr)
                    Catch : iFailCnt += 1 : End Try
                    PrgBar.ShowProgress()
                Next
            ElseIf iOptFlag = "G" Then
                If ChkRemOld.Checked = True Then
                    If MsgBox("Are you sure to remove 'OLD Goods master data' before Import ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' GGOODS and GGDRATE are cleared through structC.Con, while GSUBGOODS is
                        ' cleared through structY.Con, so the wipe spans both connections.
                        Call DBQuery(structC.Con, "DELETE FROM GGOODS")
                        Call DBQuery(structC.Con, "DELETE FROM GGDRATE")
                        Call DBQuery(structY.Con, "DELETE FROM GSUBGOODS")
                    End If
                End If
                For iRecCnt = 0 To DGrdLst.RowCount - 1
                    Try
                        itmp(ISRNO) = DGrdLst.Item("GSRNO", iRecCnt).Value : itmp(IGTYPE) = DGrdLst.Item("GTYPE", iRecCnt).Value
                        itmp(IGNAME) = DGrdLst.Item("GNAME", iRecCnt).Value : itmp(IGHSNCD) = DGrdLst.Item("GHSNCD", iRecCnt).Value
                        ' Rates, MRP and prices go through Val, so blank or non-numeric cells are
                        ' stored as 0 instead of failing the row.
                        itmp(IGSTRATE) = Val(DGrdLst.Item("GSTRate", iRecCnt).Value) : itmp(IGMRP) = Val(DGrdLst.Item("GMARP", iRecCnt).Value)
                        itmp(IGPURCHRT) = Val(DGrdLst.Item("GPURCRT", iRecCnt).Value) : itmp(IGSALERT) = Val(DGrdLst.Item("GSALERT", iRecCnt).Value)
                        itmp(IGUNIT) = DGrdLst.Item("GUNIT", iRecCnt).Value : itmp(IGICODE) = DGrdLst.Item("GICODE", iRecCnt).Value
                        itmp(IGGOODSDET) = DGrdLst.Item("GGOODSDET", iRecCnt).Value : itmp(IGGOODSREM) = DGrdLst.Item("GGOODSREM", iRecCnt).Value
                        itmp(IGGDGROUPNM) = DGrdLst.Item("GGDGROUPNM", iRecCnt).Value : itmp(IGGDOPSTOCK) = Val(DGrdLst.Item("GGDOPSTOCK", iRecCnt).Value)
                        Call ImportGoodsMaster(itmp)
                    Catch : iFailCnt += 1 : End Try
                    PrgBar.ShowProgress()
                Next
            ElseIf iOptFlag = "SI" Or iOptFlag = "PI" Then
                ' Invoice import uses three mapping lists, filled from MapFileNmArr entries 0, 1
                ' and 2 and passed together to ImportInvoice.
                Dim iFldArr As ArrayList : iFldArr = Nothing : Dim iFldArr1 As ArrayList : iFldArr1 = Nothing
                Dim iFldArr2 As ArrayList : iFldArr2 = Nothing
                If IsNothing(MapFileNmArr) Then Call SetPIMapFileNmArr(Val(Mid(CboFormat.Text, 212, 2).Trim()))
                Call FillMapArr(REPORTPATH & "\" & MapFileNmArr(0), iFldArr)
                Call FillMapArr(REPORTPATH & "\" & MapFileNmArr(1), iFldArr1)
                Call FillMapArr(REPORTPATH & "\" & MapFileNmArr(2), iFldArr2)

                If ChkRemOld.Checked = True Then
                    Dim cmd1 As OleDbCommand = Nothing, rst1 As OleDbDataReader = Nothing
                    Try
                        ' The old invoices are read and reversed before they are deleted, because
                        ' the reversal needs their stored amounts and detail lines.
                        If MsgBox("Are you sure to remove 'OLD Invoice data' before Import ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            If iOptFlag = "SI" Then
                                ' Every sales header with ENTFLAG = 1 is reversed, subtracting
                                ' from each balance the same amounts the posting pass below adds.
                                structY.Cmd = New OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 1", structY.Con) : structY.Dr = structY.Cmd.ExecuteReader
                                Do While structY.Dr.Read
                                    ' When GDEFSLPOST is Y, only the party and trading account
                                    ' carry the whole AMOUNT; otherwise the trading account
                                    ' carries AMTAFTDISC plus RNDOFF and each tax goes to its own
                                    ' output account.
                                    If GSetupArr(GDEFSLPOST) = "Y" Then
                                        Call PostEntToBal(structY.Dr("PARTY"), DEBIT, SUBTRACT, structY.Dr("AMOUNT")) : Call PostEntToBal(structY.Dr("TRADACC"), CREDIT, SUBTRACT, structY.Dr("AMOUNT"))
                                    Else
                                        Call PostEntToBal(structY.Dr("PARTY"), DEBIT, SUBTRACT, structY.Dr("AMOUNT")) : Call PostEntToBal(structY.Dr("TRADACC"), CREDIT, SUBTRACT, structY.Dr("AMTAFTDISC") + structY.Dr("RNDOFF"))
                                        ' BTYPE 2 uses the single IGST account; any other value
                                        ' splits the tax into SGST and CGST.
                                        If structY.Dr("BTYPE") = 2 Then
                                            Call PostEntToBal(OUTPUTIGSTAC, CREDIT, SUBTRACT, structY.Dr("IGST"))
                                        Else
                                            Call PostEntToBal(OUTPUTSGSTAC, CREDIT, SUBTRACT, structY.Dr("SGST")) : Call PostEntToBal(OUTPUTCGSTAC, CREDIT, SUBTRACT, structY.Dr("CGST"))
                                        End If
                                        Call PostEntToBal(OUTPUTCESSAC, CREDIT, SUBTRACT, structY.Dr("CESS"))
                                    End If
                                    ' The stock quantities of this invoice's detail lines, linked
                                    ' by SLINK to the header SRNO, are taken back off the goods
                                    ' masters.
                                    cmd1 = New OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & BILL_OUT & " AND SLINK = " & structY.Dr("SRNO"), structY.Con) : rst1 = cmd1.ExecuteReader
                                    Do While rst1.Read
                                        Call UpDtGGOODMast(rst1("Goods"), rst1("Qty"), SUBTRACT, rst1("Type"))
                                    Loop
                                    Call DisposeCmd(cmd1, rst1)
                                Loop
                                Call DisposeCmd(structY.Cmd, structY.Dr)

                            Else
                                structY.Cmd = New OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 1", structY.Con) : structY.Dr = structY.Cmd.ExecuteReader
                                Do While structY.Dr.Read
                                    If GSetupArr(GDEFSLPOST) = "Y" Then
                                        Call PostEntToBal(structY.Dr("TRADACC"), DEBIT, SUBTRACT, structY.Dr("AMOUNT")) : Call PostEntToBal(structY.Dr("PARTY"), CREDIT, SUBTRACT, structY.Dr("AMOUNT"))
                                    Else
                                        ' CATEGORY 2 purchases credit the party only with the
                                        ' pre-tax amount plus round-off, and each tax is debited
                                        ' to an input account and credited to the matching RC
                                        ' output account. Other purchases credit the party with
                                        ' the full AMOUNT.
                                        If structY.Dr("CATEGORY") = 2 Then
                                            Call PostEntToBal(structY.Dr("TRADACC"), DEBIT, SUBTRACT, structY.Dr("AMTAFTDISC") + structY.Dr("RNDOFF")) : Call PostEntToBal(structY.Dr("PARTY"), CREDIT, SUBTRACT, structY.Dr("AMTAFTDISC") + structY.Dr("RNDOFF"))
                                            If structY.Dr("BTYPE") = 2 Then
                                                Call PostEntToBal(INPUTIGSTAC, DEBIT, SUBTRACT, structY.Dr("IGST")) : Call PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, SUBTRACT, structY.Dr("IGST"))
                                            Else
                                                Call PostEntToBal(INPUTSGSTAC, DEBIT, SUBTRACT, structY.Dr("SGST")) : Call PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, SUBTRACT, structY.Dr("SGST"))
                                                Call PostEntToBal(INPUTCGSTAC, DEBIT, SUBTRACT, structY.Dr("CGST")) : Call PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, SUBTRACT, structY.Dr("CGST"))
                                            End If
                                            Call PostEntToBal(INPUTCESSAC, DEBIT, SUBTRACT, structY.Dr("CESS")) : Call PostEntToBal(RC_OUTPUTCESSAC, CREDIT, SUBTRACT, structY.Dr("CESS"))
                                        Else
                                            Call PostEntToBal(structY.Dr("TRADACC"), DEBIT, SUBTRACT, structY.Dr("AMTAFTDISC") + structY.Dr("RNDOFF"))
                                            If structY.Dr("BTYPE") = 2 Then
                                                Call PostEntToBal(INPUTIGSTAC, DEBIT, SUBTRACT, structY.Dr("IGST"))
                                            Else
                                                Call PostEntToBal(INPUTSGSTAC, DEBIT, SUBTRACT, structY.Dr("SGST")) : Call PostEntToBal(INPUTCGSTAC, DEBIT, SUBTRACT, structY.Dr("CGST"))
                                            End If
                                            Call PostEntToBal(INPUTCESSAC, DEBIT, SUBTRACT, structY.Dr("CESS"))
                                            Call PostEntToBal(structY.Dr("PARTY"), CREDIT, SUBTRACT, structY.Dr("AMOUNT"))
                                        End If
                                    End If
                                    cmd1 = New OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & BILL_IN & " AND SLINK = " & structY.Dr("SRNO"), structY.Con) : rst1 = cmd1.ExecuteReader
                                    Do While rst1.Read
                                        Call UpDtGGOODMast(rst1("Goods"), rst1("Qty"), SUBTRACT, rst1("Type"))
                                    Loop
                                    Call DisposeCmd(cmd1, rst1)
                                Loop
                                Call DisposeCmd(structY.Cmd, structY.Dr)
                            End If
                            ' The deletes run only after both reversal loops have closed their
                            ' readers; they remove every ENTFLAG = 1 header of the chosen kind,
                            ' every detail line carrying that kind's flag, and that kind's ledger
                            ' entries.
                            Call DBQuery(structY.Con, "DELETE FROM " & IIf(iOptFlag = "SI", "GSALE", "GPURCH") & " WHERE ENTFLAG = 1")
                            Call DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE FLAG = " & IIf(iOptFlag = "SI", BILL_OUT, BILL_IN))
                            Call DBQuery(structY.Con, "DELETE FROM LEDGER WHERE EntType = " & IIf(iOptFlag = "SI", L_GSALE, L_GPURCHASE), True)
                        End If
                    Catch : Call DisposeCmd(cmd1, rst1) : Call DisposeCmd(structY.Cmd, structY.Dr) : Throw : End Try
                End If
                For iRecCnt = 0 To DGrdLst.RowCount - 1
                    Try
                        ' Each grid row holds both invoice-level columns, such as number, date and
                        ' party, and item-level columns, such as goods, quantity, rate and taxes.
                        itmp(ISRNO) = DGrdLst.Item("INVNO", iRecCnt).Value : itmp(IINVDATE) = DGrdLst.Item("INVDATE", iRecCnt).Value
                        itmp(IINVTYPE) = DGrdLst.Item("INVTYPE", iRecCnt).Value : itmp(IIPARTYNM) = DGrdLst.Item("IPARTYNM", iRecCnt).Value
                        itmp(IIPGSTIN) = DGrdLst.Item("IPGSTIN", iRecCnt).Value : itmp(IIPARTYCT) = DGrdLst.Item("IPARTYCT", iRecCnt).Value
                        itmp(IIPREGTYPE) = DGrdLst.Item("IPREGTYPE", iRecCnt).Value : itmp(IIPSTATE) = DGrdLst.Item("IPSTATE", iRecCnt).Value
                        itmp(IIAMOUNT) = Val(DGrdLst.Item("IAMOUNT", iRecCnt).Value) : itmp(IIREVCHRG) = DGrdLst.Item("IREVCHRG", iRecCnt).Value
                        itmp(IIAPRATE) = Val(DGrdLst.Item("IAPRATE", iRecCnt).Value) : itmp(IIREMARK) = DGrdLst.Item("IREMARK", iRecCnt).Value
                        itmp(IIGNAME) = DGrdLst.Item("GNAME", iRecCnt).Value : itmp(IIGSTYPE) = DGrdLst.Item("GS", iRecCnt).Value
                        itmp(IIGUNIT) = DGrdLst.Item("GUNIT", iRecCnt).Value : itmp(IIGHSNCD) = DGrdLst.Item("GHSNCD", iRecCnt).Value
                        itmp(IIGQTY) = Val(DGrdLst.Item("GQTY", iRecCnt).Value) : itmp(IIGRATE) = Val(DGrdLst.Item("GRATE", iRecCnt).Value)

                        itmp(IIGSTRATE) = Val(DGrdLst.Item("GSTRATE", iRecCnt).Value) : itmp(IIGDISCAMT) = Val(DGrdLst.Item("GDISC", iRecCnt).Value)
                        itmp(IIGDISCRATE) = Val(DGrdLst.Item("GDISCRT", iRecCnt).Value) : itmp(IIGCESSAMT) = Val(DGrdLst.Item("GCESS", iRecCnt).Value)
                        itmp(IIGCESSRATE) = Val(DGrdLst.Item("GCESSRT", iRecCnt).Value) : itmp(IIGSGSTRATE) = Val(DGrdLst.Item("GSGSTRATE", iRecCnt).Value)
                        itmp(IIGCGSTRATE) = Val(DGrdLst.Item("GCGSTRATE", iRecCnt).Value) : itmp(IIGIGSTRATE) = Val(DGrdLst.Item("GIGSTRATE", iRecCnt).Value)
                        ' Failed rows count toward iFailCnt, but the totals pass below still runs
                        ' over whatever headers exist.
                        Call ImportInvoice(itmp, iFldArr, iFldArr1, iFldArr2)
                    Catch : iFailCnt += 1 : End Try
                    PrgBar.ShowProgress()
                Next


                ' Second pass: for every ENTFLAG = 1 header of the chosen kind, totals are rebuilt
                ' from its detail lines, written back to the header, and posted to balances and
                ' the ledger.
                Try
                    Dim iCommand As OleDbCommand, iRst As OleDbDataReader
                    Dim iB4DISC As Double, iTDISC As Double, iTAMT As Double, iCGSTAMT As Double : Dim iSGSTAMT As Double
                    Dim iIGSTAMT As Double, iCESSAMT As Double, iTNET As Double
                    structY.Cmd = New OleDbCommand("SELECT * FROM " & IIf(iOptFlag = "SI", "GSALE", "GPURCH") & " WHERE ENTFLAG = 1", structY.Con) : structY.Dr = structY.Cmd.ExecuteReader
                    Do While structY.Dr.Read
                    Try
                        ' Accumulators are zeroed per header so each invoice's totals start fresh.
                        iB4DISC = 0 : iTDISC = 0 : iTAMT = 0 : iCGSTAMT = 0 : iSGSTAMT = 0
                        iIGSTAMT = 0 : iCESSAMT = 0 : iTNET = 0
                        iCommand = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & IIf(iOptFlag = "SI", BILL_OUT, BILL_IN) & " AND SLINK = " & structY.Dr("SRNO"), structY.Con) : iRst = iCommand.ExecuteReader
                        Do While iRst.Read
                            Try
                                ' The pre-discount gross is the taxable value plus both discounts.
                                ' For one line with GROSSWOTAX 900, DISCAMT 100, IDISCAMT 0, CGST
                                ' 81 and SGST 81, the sums are iB4DISC 1000, iTDISC 100 and iTAMT
                                ' 900.
                                iB4DISC = iB4DISC + (iRst("GROSSWOTAX") + iRst("DISCAMT") + iRst("IDISCAMT")) : iTDISC = iTDISC + (iRst("DISCAMT") + iRst("IDISCAMT"))
                                iTAMT = iTAMT + iRst("GROSSWOTAX") : iCGSTAMT = iCGSTAMT + iRst("CGST")
                                iSGSTAMT = iSGSTAMT + iRst("SGST") : iIGSTAMT = iIGSTAMT + iRst("IGST") : iCESSAMT = iCESSAMT + iRst("CESS")
                            Catch : End Try
                            ' Imported detail lines add their quantities to the goods masters, the
                            ' opposite of the SUBTRACT done when old invoices were removed.
                            Call UpDtGGOODMast(iRst("GOODS"), iRst("QTY"), ADDITION, iRst("Type"))
                        Loop : Call DisposeCmd(iCommand, iRst)
                        iTAMT = Math.Round(iTAMT, 2) : iCGSTAMT = Math.Round(iCGSTAMT, 2) : iSGSTAMT = Math.Round(iSGSTAMT, 2) : iIGSTAMT = Math.Round(iIGSTAMT, 2)
                        ' Each part is rounded to 2 places before summing, so the net is the sum
                        ' of the rounded amounts; with the example above iTNET is 900 + 81 + 81 =
                        ' 1062.
                        iCESSAMT = Math.Round(iCESSAMT, 2) : iTNET = iTAMT + iCGSTAMT + iSGSTAMT + iIGSTAMT + iCESSAMT
                        ' The adjustment from CalRndOffVal is added to the net and kept in
                        ' iRndOffVal, because it is stored as Rndoff and added to the trading
                        ' account amount in the postings below.
                        Dim iRndOffVal As Double : iRndOffVal = ConvTextToDecimal(CalRndOffVal(iTNET, 0), 2) : iTNET = iTNET + iRndOffVal : iTNET = Math.Round(iTNET, 2)
                        ' AMOUNT, TAMTTDS and PENDAMT all receive the same rounded net, and
                        ' RNDTYPE is reset to 0 for every imported invoice.
                        Call DBQuery(structY.Con, "UPDATE " & IIf(iOptFlag = "SI", "GSALE", "GPURCH") & " SET GROSSAMT = " & Math.Round(iB4DISC, 2) & ",DISCAMT = " & Math.Round(iTDISC, 2) & ",AMTAFTDISC = " & Math.Round(iTAMT, 2) & ",CGST = " & Math.Round(iCGSTAMT, 2) & ",SGST = " & _
                                   Math.Round(iSGSTAMT, 2) & ",IGST = " & Math.Round(iIGSTAMT, 2) & ",CESS=" & Math.Round(iCESSAMT, 2) & ",AMOUNT=" & Math.Round(iTNET, 2) & ",TAMTTDS=" & Math.Round(iTNET, 2) & ",[PENDAMT] = " & Math.Round(iTNET, 2) & ",[RNDTYPE] = 0,Rndoff = " & iRndOffVal & " WHERE SRNO = " & structY.Dr("SRNO"))

                        ' Larr is a shared ledger entry template: date, bill number, remark and
                        ' link are set once per invoice, and only the account and amount slots
                        ' change between PostToLedg calls.
                        Dim Larr(9) As Object : Larr(LDATE) = structY.Dr("DATE") : Larr(LADATE) = Larr(LDATE) : Larr(LREFNO) = structY.Dr("BILL")
                        Larr(LREMARK) = structY.Dr("REMARK").ToString : Larr(LLINK) = structY.Dr("SRNO")
                        If iOptFlag = "SI" Then
                            If GSetupArr(GDEFSLPOST) = "Y" Then
                                Call PostEntToBal(structY.Dr("PARTY"), DEBIT, ADDITION, iTNET) : Call PostEntToBal(structY.Dr("TRADACC"), CREDIT, ADDITION, iTNET)
                                Larr(LDBACC) = structY.Dr("PARTY") : Larr(LCRACC) = structY.Dr("TRADACC") : Larr(LAMNT) = iTNET : Call PostToLedg(Larr, False, L_GSALE)
                            Else
                                ' Balances stay even: the party is debited the net, which equals
                                ' the trading credit of iTAMT plus round-off plus the tax credits.
                                Call PostEntToBal(structY.Dr("PARTY"), DEBIT, ADDITION, iTNET) : Call PostEntToBal(structY.Dr("TRADACC"), CREDIT, ADDITION, iTAMT + iRndOffVal)
                                If structY.Dr("BTYPE") = 2 Then
                                    Call PostEntToBal(OUTPUTIGSTAC, CREDIT, ADDITION, iIGSTAMT)
                                Else
                                    Call PostEntToBal(OUTPUTSGSTAC, CREDIT, ADDITION, iSGSTAMT) : Call PostEntToBal(OUTPUTCGSTAC, CREDIT, ADDITION, iCGSTAMT)
                                End If
                                Call PostEntToBal(OUTPUTCESSAC, CREDIT, ADDITION, iCESSAMT)
                                ' In sales, Larr keeps the party as debit account while each tax
                                ' entry only swaps the credit account and amount.
                                Larr(LDBACC) = structY.Dr("PARTY") : Larr(LCRACC) = structY.Dr("TRADACC") : Larr(LAMNT) = iTAMT + iRndOffVal : Call PostToLedg(Larr, False, L_GSALE)
                                If structY.Dr("BTYPE") = 2 Then
                                    ' Tax ledger entries are written only for amounts above zero,
                                    ' while the balance postings above run even for zero amounts.
                                    If iIGSTAMT > 0 Then : Larr(LCRACC) = OUTPUTIGSTAC : Larr(LAMNT) = iIGSTAMT : Call PostToLedg(Larr, False, L_GSALE) : End If
                                Else
                                    If iSGSTAMT > 0 Then : Larr(LCRACC) = OUTPUTSGSTAC : Larr(LAMNT) = iSGSTAMT : Call PostToLedg(Larr, False, L_GSALE) : End If
                                    If iCGSTAMT > 0 Then : Larr(LCRACC) = OUTPUTCGSTAC : Larr(LAMNT) = iCGSTAMT : Call PostToLedg(Larr, False, L_GSALE) : End If
                                End If
                                If iCESSAMT > 0 Then : Larr(LCRACC) = OUTPUTCESSAC : Larr(LAMNT) = iCESSAMT : Call PostToLedg(Larr, False, L_GSALE) : End If
                            End If
                        Else
                            If GSetupArr(GDEFSLPOST) = "Y" Then
                                Call PostEntToBal(structY.Dr("TRADACC"), DEBIT, ADDITION, iTNET) : Call PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, iTNET)
                                Larr(LDBACC) = structY.Dr("TRADACC") : Larr(LCRACC) = structY.Dr("PARTY") : Larr(LAMNT) = iTNET : Call PostToLedg(Larr, False, L_GPURCHASE)
                            Else
                                If structY.Dr("CATEGORY") = 2 Then
                                    Call PostEntToBal(structY.Dr("TRADACC"), DEBIT, ADDITION, iTAMT + iRndOffVal) : Call PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, iTAMT + iRndOffVal)
                                    If structY.Dr("BTYPE") = 2 Then
                                        Call PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, iIGSTAMT) : Call PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, iIGSTAMT)
                                    Else
                                        Call PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, iSGSTAMT) : Call PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, iSGSTAMT)
                                        Call PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, iCGSTAMT) : Call PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, iCGSTAMT)
                                    End If
                                    Call PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, iCESSAMT) : Call PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, iCESSAMT)
                                    Larr(LDBACC) = structY.Dr("TRADACC") : Larr(LCRACC) = structY.Dr("PARTY") : Larr(LAMNT) = iTAMT + iRndOffVal : Call PostToLedg(Larr, False, L_GPURCHASE)
                                    If structY.Dr("BTYPE") = 2 Then
                                        If iIGSTAMT > 0 Then : Larr(LDBACC) = INPUTIGSTAC : Larr(LCRACC) = RC_OUTPUTIGSTAC : Larr(LAMNT) = iIGSTAMT : Call PostToLedg(Larr, False, L_GPURCHASE) : End If
                                    Else
                                        If iSGSTAMT > 0 Then : Larr(LDBACC) = INPUTSGSTAC : Larr(LCRACC) = RC_OUTPUTSGSTAC : Larr(LAMNT) = iSGSTAMT : Call PostToLedg(Larr, False, L_GPURCHASE) : End If
                                        If iCGSTAMT > 0 Then : Larr(LDBACC) = INPUTCGSTAC : Larr(LCRACC) = RC_OUTPUTCGSTAC : Larr(LAMNT) = iCGSTAMT : Call PostToLedg(Larr, False, L_GPURCHASE) : End If
                                    End If
                                    If iCESSAMT > 0 Then : Larr(LDBACC) = INPUTCESSAC : Larr(LCRACC) = RC_OUTPUTCESSAC : Larr(LAMNT) = iCESSAMT : Call PostToLedg(Larr, False, L_GPURCHASE) : End If
                                Else
                                    Call PostEntToBal(structY.Dr("TRADACC"), DEBIT, ADDITION, iTAMT + iRndOffVal)
                                    If structY.Dr("BTYPE") = 2 Then
                                        Call PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, iIGSTAMT)
                                    Else
                                        Call PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, iSGSTAMT) : Call PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, iCGSTAMT)
                                    End If
                                    Call PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, iCESSAMT) : Call PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, iTNET)
                                    Larr(LDBACC) = structY.Dr("TRADACC") : Larr(LCRACC) = structY.Dr("PARTY") : Larr(LAMNT) = iTAMT + iRndOffVal : Call PostToLedg(Larr, False, L_GPURCHASE)
                                    If structY.Dr("BTYPE") = 2 Then
                                        ' For ordinary purchases the credit slot stays the party,
                                        ' so each tax ledger entry pairs the input tax account
                                        ' with the party.
                                        If iIGSTAMT > 0 Then : Larr(LDBACC) = INPUTIGSTAC : Larr(LAMNT) = iIGSTAMT : Call PostToLedg(Larr, False, L_GPURCHASE) : End If
                                    Else
                                        If iSGSTAMT > 0 Then : Larr(LDBACC) = INPUTSGSTAC : Larr(LAMNT) = iSGSTAMT : Call PostToLedg(Larr, False, L_GPURCHASE) : End If
                                        If iCGSTAMT > 0 Then : Larr(LDBACC) = INPUTCGSTAC : Larr(LAMNT) = iCGSTAMT : Call PostToLedg(Larr, False, L_GPURCHASE) : End If
                                    End If
                                    If iCESSAMT > 0 Then : Larr(LDBACC) = INPUTCESSAC : Larr(LAMNT) = iCESSAMT : Call PostToLedg(Larr, False, L_GPURCHASE) : End If
                                End If
                            End If
                        End If
                    Catch : Call DisposeCmd(iCommand, iRst) : End Try
                    Loop : Call DisposeCmd(structY.Cmd, structY.Dr)
                Catch : Call DisposeCmd(structY.Cmd, structY.Dr) : End Try
            End If
            PrgBar.Close()
            ' The success count is grid rows minus failed rows, so in invoice mode it counts item
            ' rows, not invoices.
            MsgBox("'" & DGrdLst.RowCount - iFailCnt & "' records are imported successfully ...", MsgBoxStyle.Information)
            ' After a completed import the same handler as the back button runs, with the original
            ' sender and arguments.
            Call BtnImpBack_Click(sender, e)
        Catch
            ' The progress form must be closed here too, since an exception skips the Close call
            ' above.
            PrgBar.Close()
            MsgBox(Err.Description)
        End Try
    End Sub


End Class
End Namespace
