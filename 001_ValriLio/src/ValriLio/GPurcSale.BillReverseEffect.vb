' Takes back the balance postings of the bill in the current DGrdLst row, identified by PSTabID in
' table PSTbName, by calling PostEntToBal with SUBTRACT for each account the bill touched. Account
' ids come from the row's DgTRADACC and DgPARTY cells and from columns of the bill record. Amounts
' come partly from grid cells and partly from the record and its GGOODDET and GADDLS rows. TDS,
' TCS and agent commission are handled first. The main party, tax and additional-charge entries
' then follow one of two paths, chosen by the GDEFSLPOST setup and Tourflag, and end with a
' LedgBackEff call; for sales and purchases a linked CBOOK entry is then undone.
Imports System.Data.OleDb

Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports ExcelWork
Imports WordWork
Imports Newtonsoft.Json

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits Form

    Private Sub PSReverseEff()
        ' PARTYID is read from the DgTRADACC cell and CRDRID from the DgPARTY cell, and every
        ' posting below uses them in that sense. BTYPESTR is read before the PSTabID check, but
        ' the TDS, TCS and agent steps run only when PSTabID is above 0.
        Dim PARTYID As Integer = Val(DGrdLst.CurrentRow.Cells(DgTRADACC.Name).Value.ToString), CRDRID As Integer = Val(DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value.ToString) : Dim BTYPESTR As String = GetValue(structY.Con, "SELECT INVCTYPESTR FROM " & PSTbName & " WHERE SRNO = " & PSTabID & "") : If PSTabID > 0 Then
            Try
                ' HSN holds the record's CATEGORY value. TDS and TCS stay 0 unless they are read
                ' below, which keeps their blocks from posting.
                Dim HSN As Integer = GetValue(structY.Con, "SELECT CATEGORY FROM " & PSTbName & " WHERE SRNO = " & PSTabID & "") : Dim TDS As Double = 0, TDSAC As Integer = 0 : Dim TCSAC As Integer = 0 : Dim TCS As Double = 0
                If OptionFlag = OPTPURCHASE Or OptionFlag = OPTSALES Then
                    ' Only purchases and sales read TDS and TDSAC. For credit and debit notes both
                    ' stay 0, so the TDS block is skipped.
                    TDS = GetValue(structY.Con, "SELECT TAMT FROM " & PSTbName & " WHERE SRNO = " & PSTabID & "") : TDSAC = GetValue(structY.Con, "SELECT TDSAC FROM " & PSTbName & " WHERE SRNO = " & PSTabID & "")
                End If
                ' Both the amount and its account must be positive. For a purchase, CATEGORY 3
                ' credits CRDRID and debits TDSAC, while 4 or 5 debit CRDRID and credit TDSAC;
                ' sales mirror each case.
                If TDS > 0 And TDSAC > 0 Then
                    If HSN = 3 Then
                        If OptionFlag = OPTPURCHASE Then
                            Call PostEntToBal(CRDRID, CREDIT, SUBTRACT, TDS) : Call PostEntToBal(TDSAC, DEBIT, SUBTRACT, TDS)
                        ElseIf OptionFlag = OPTSALES Then
                            Call PostEntToBal(CRDRID, DEBIT, SUBTRACT, TDS) : Call PostEntToBal(TDSAC, CREDIT, SUBTRACT, TDS)
                        End If
                    ElseIf HSN = 4 Or HSN = 5 Then
                        If OptionFlag = OPTSALES Then
                            Call PostEntToBal(TDSAC, DEBIT, SUBTRACT, TDS) : Call PostEntToBal(CRDRID, CREDIT, SUBTRACT, TDS)
                        ElseIf OptionFlag = OPTPURCHASE Then
                            Call PostEntToBal(CRDRID, DEBIT, SUBTRACT, TDS) : Call PostEntToBal(TDSAC, CREDIT, SUBTRACT, TDS)
                            Try
                                ' The TDSDET row named by TDETID, which is read from GPURCH, is
                                ' deleted and TDETID on the bill record is reset to 0. A TDETID of
                                ' 0 or less skips this. Errors here are swallowed, so the balance
                                ' entries just above stay posted.
                                Dim TDET As Integer = Val(GetValue(structY.Con, "SELECT TDETID FROM GPURCH WHERE SRNO = " & PSTabID, False)) : If TDET > 0 Then
                                    Call DBQuery(structY.Con, "DELETE FROM TDSDET WHERE SRNO = " & TDET, False) : Call DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TDETID=0 WHERE SRNO = " & PSTabID, False)
                                End If
                            Catch : End Try
                        End If
                    End If
                End If
                ' TCS is taken back only for CATEGORY 5, and only when both TCSAMT and TCSAC are
                ' positive. A purchase credits CRDRID and debits TCSAC; a sale does the reverse.
                If HSN = 5 Then
                    Try
                        TCS = GetValue(structY.Con, "SELECT TCSAMT FROM " & PSTbName & " WHERE SRNO = " & PSTabID) : TCSAC = GetValue(structY.Con, "SELECT TCSAC FROM " & PSTbName & " WHERE SRNO = " & PSTabID)
                        If TCS > 0 And TCSAC > 0 Then
                            If OptionFlag = OPTPURCHASE Then
                                Call PostEntToBal(CRDRID, CREDIT, SUBTRACT, TCS) : Call PostEntToBal(TCSAC, DEBIT, SUBTRACT, TCS)
                            ElseIf OptionFlag = OPTSALES Then
                                Call PostEntToBal(CRDRID, DEBIT, SUBTRACT, TCS) : Call PostEntToBal(TCSAC, CREDIT, SUBTRACT, TCS)
                            End If
                        End If
                    Catch : End Try
                End If
            Catch : End Try
            Try
                ' Commission is taken back only when ACOMM, AGENT and AGCOMMAC are all positive.
                ' The branch below picks which of AGENT and AGCOMMAC gets the credit side.
                Dim AGENTAMT As Double = GetValue(structY.Con, "SELECT ACOMM FROM " & PSTbName & " WHERE SRNO = " & PSTabID) : Dim AGENT As Integer = GetValue(structY.Con, "SELECT AGENT FROM " & PSTbName & " WHERE SRNO = " & PSTabID)
                Dim AGENTAC As Integer = GetValue(structY.Con, "SELECT AGCOMMAC FROM " & PSTbName & " WHERE SRNO = " & PSTabID)
                ' Purchases, sales, credit notes on bills of type P or E, and debit notes on type
                ' S credit AGENT and debit AGCOMMAC. Credit notes on S and debit notes on P or E
                ' use the opposite sides. A note with any other BTYPESTR posts nothing.
                If OptionFlag = OPTPURCHASE Or OptionFlag = OPTSALES Or (OptionFlag = OPTCREDITNOTE And (BTYPESTR = "P" Or BTYPESTR = "E")) Or (OptionFlag = OPTDEBITNOTE And BTYPESTR = "S") Then
                    If AGENTAMT > 0 And AGENT > 0 And AGENTAC > 0 Then
                        Call PostEntToBal(AGENT, CREDIT, SUBTRACT, AGENTAMT) : Call PostEntToBal(AGENTAC, DEBIT, SUBTRACT, AGENTAMT)
                    End If
                ElseIf (OptionFlag = OPTCREDITNOTE And BTYPESTR = "S") Or (OptionFlag = OPTDEBITNOTE And (BTYPESTR = "P" Or BTYPESTR = "E")) Then
                    If AGENTAMT > 0 And AGENT > 0 And AGENTAC > 0 Then
                        Call PostEntToBal(AGENTAC, CREDIT, SUBTRACT, AGENTAMT) : Call PostEntToBal(AGENT, DEBIT, SUBTRACT, AGENTAMT)
                    End If
                End If
            Catch : End Try
        End If
        ' With GDEFSLPOST set to Y and Tourflag not True, a short form moves AMOUNT between
        ' PARTYID and CRDRID with no tax accounts, except in the purchase case below. Otherwise
        ' the Else branch also takes back GST, claims and additional charges.
        If GSetupArr(GDEFSLPOST) = "Y" And Not Tourflag = True Then
            Try
                If PSTabID > 0 Then
                    If OptionFlag = OPTSALES Or OptionFlag = OPTDEBITNOTE Then
                        ' Sales and debit notes debit CRDRID and credit PARTYID by the row's
                        ' AMOUNT.
                        Call PostEntToBal(CRDRID, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value) : Call PostEntToBal(PARTYID, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
                    Else
                        Dim Update As Boolean = False
                        ' Update can only be True for a purchase whose GPURCH CATEGORY is 2. Any
                        ' other option takes the plain branch.
                        If OptionFlag = OPTPURCHASE Then Update = IIf(GetValue(structY.Con, "SELECT CATEGORY FROM GPURCH WHERE SRNO = " & PSTabID) = 2, True, False)
                        If Update = True Then
                            ' In this case PARTYID gets AMOUNT, but CRDRID gets AMTAFTDISC plus
                            ' RNDOFF, and the tax amounts go to the RC_OUTPUT accounts.
                            Call PostEntToBal(PARTYID, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value) : Call PostEntToBal(CRDRID, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMTAFTDISC.Name).Value + DGrdLst.CurrentRow.Cells(DgRNDOFF.Name).Value)
                            ' A BTYPE cell of 2 takes back the whole tax from the IGST account,
                            ' and any other value splits it into SGST and CGST. Cess is taken back
                            ' in both cases.
                            If DGrdLst.CurrentRow.Cells(DgBTYPE.Name).Value = 2 Then
                                Call PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRIGST.Name).Value)
                            Else
                                Call PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRSGST.Name).Value) : Call PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRCGST.Name).Value)
                            End If
                            Call PostEntToBal(RC_OUTPUTCESSAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRCess.Name).Value)
                        Else
                            Call PostEntToBal(PARTYID, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value) : Call PostEntToBal(CRDRID, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
                        End If
                    End If
                    ' LedgBackEff is given L_GSALE for sales and debit notes, L_GPURCHASE
                    ' otherwise, and the bill id. An error anywhere in this block shows its text
                    ' in a message box titled PSReverseEff and skips the remaining steps,
                    ' including this call.
                    Call LedgBackEff(IIf(OptionFlag = OPTSALES Or OptionFlag = OPTDEBITNOTE, L_GSALE, L_GPURCHASE), PSTabID)
                End If
            Catch : MsgBox(Err.Description, vbCritical, "PSReverseEff") : End Try
        Else
            Try
                If PSTabID > 0 Then
                    If OptionFlag = OPTSALES Or OptionFlag = OPTDEBITNOTE Then
                        If OptionFlag = OPTDEBITNOTE And (BTYPESTR = "P" Or BTYPESTR = "E") Then
                            ' For a debit note on a P or E bill, the claim totals of its GGOODDET
                            ' lines with ITCVAL 4 are added to PARTYID's credit and subtracted
                            ' from each output tax credit. For example, RSGST 90 with SCLAIM 9
                            ' credits SGST by 81, while AMTAFTDISC 1000, RNDOFF 0.2 and claims
                            ' totalling 18 credit PARTYID by 1018.2.
                            Dim ICLAIM As Double = Val(GetValue(structY.Con, "SELECT SUM(TICLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 4", False))
                            Dim SCLAIM As Double = Val(GetValue(structY.Con, "SELECT SUM(TSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 4", False))
                            Dim CCLAIM As Double = Val(GetValue(structY.Con, "SELECT SUM(TCCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 4", False))
                            Dim TcsCESS As Double = Val(GetValue(structY.Con, "SELECT SUM(TCSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 4", False))
                            Call PostEntToBal(CRDRID, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
                            ' If this sum cannot be formed, AMTAFTDISC and the claims are
                            ' reversed, without RNDOFF.
                            Try : Call PostEntToBal(PARTYID, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMTAFTDISC.Name).Value + DGrdLst.CurrentRow.Cells(DgRNDOFF.Name).Value + (ICLAIM + SCLAIM + CCLAIM + TcsCESS))
                            Catch ex As Exception : Call PostEntToBal(PARTYID, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMTAFTDISC.Name).Value + (ICLAIM + SCLAIM + CCLAIM + TcsCESS)) : End Try
                            If DGrdLst.CurrentRow.Cells(DgBTYPE.Name).Value = 2 Then
                                Call PostEntToBal(OUTPUTIGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRIGST.Name).Value - ICLAIM)
                            Else
                                Call PostEntToBal(OUTPUTSGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRSGST.Name).Value - SCLAIM) : Call PostEntToBal(OUTPUTCGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRCGST.Name).Value - CCLAIM)
                            End If
                            Call PostEntToBal(OUTPUTCESSAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRCess.Name).Value - TcsCESS)
                        Else
                            ' Sales and other debit notes debit CRDRID by AMOUNT and credit
                            ' PARTYID by AMTAFTDISC plus RNDOFF, falling back to AMTAFTDISC alone
                            ' if that sum throws.
                            Call PostEntToBal(CRDRID, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
                            Try
                                Call PostEntToBal(PARTYID, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMTAFTDISC.Name).Value + DGrdLst.CurrentRow.Cells(DgRNDOFF.Name).Value)
                            Catch : Call PostEntToBal(PARTYID, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMTAFTDISC.Name).Value) : End Try
                            ' The tax and cess credits here take back the row's full amounts, with
                            ' no claim deduction.
                            If DGrdLst.CurrentRow.Cells(DgBTYPE.Name).Value = 2 Then
                                Call PostEntToBal(OUTPUTIGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRIGST.Name).Value)
                            Else
                                Call PostEntToBal(OUTPUTSGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRSGST.Name).Value) : Call PostEntToBal(OUTPUTCGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRCGST.Name).Value)
                            End If
                            Call PostEntToBal(OUTPUTCESSAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRCess.Name).Value)
                        End If
                        ''CALCULATION PART OF OTHER CHARGES WHEN SLRTN CASE--
                        Try
                            ' Each of the slots AL1 to AL5 holds a GADDLS id, looked up through
                            ' structC.Con rather than structY.Con. Its ALAMT goes to the GADDLS
                            ' PARTY account if that is positive, otherwise to PARTYID. A positive
                            ' amount is credited and a negative one debited by its absolute value,
                            ' so ALAMT -50 with no PARTY debits PARTYID by 50. Slots with id 0 or
                            ' amount 0 are skipped, and an error ends the loop.
                            Dim CESSAC As Integer = 0
                            For I As Integer = 1 To 5
                                Dim ALAC As Integer = GetValue(structY.Con, "SELECT AL" & I & " FROM " & PSTbName & " WHERE SRNO = " & PSTabID) : If ALAC > 0 Then
                                    CESSAC = GetValue(structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & ALAC)
                                    Dim ALNAMT As Double = GetValue(structY.Con, "SELECT ALAMT" & I & " FROM " & PSTbName & " WHERE SRNO = " & PSTabID)
                                    If CESSAC > 0 And ALNAMT <> 0 Then
                                        If ALNAMT > 0 Then
                                            Call PostEntToBal(CESSAC, CREDIT, SUBTRACT, ALNAMT)
                                        Else
                                            Call PostEntToBal(CESSAC, DEBIT, SUBTRACT, Math.Abs(ALNAMT))
                                        End If
                                    ElseIf ALNAMT <> 0 Then
                                        If ALNAMT > 0 Then
                                            Call PostEntToBal(PARTYID, CREDIT, SUBTRACT, ALNAMT)
                                        Else
                                            Call PostEntToBal(PARTYID, DEBIT, SUBTRACT, Math.Abs(ALNAMT))
                                        End If
                                    End If
                                End If
                            Next
                        Catch : End Try
                    Else
                        ' For options other than sales and debit notes, Update again marks a
                        ' purchase of GPURCH CATEGORY 2.
                        Dim Update As Boolean = False
                        If OptionFlag = OPTPURCHASE Then Update = IIf(GetValue(structY.Con, "SELECT CATEGORY FROM GPURCH WHERE SRNO = " & PSTabID) = 2, True, False)
                        If Update = True Then
                            ' In that case PARTYID and CRDRID both move by AMTAFTDISC. Each tax
                            ' amount is taken back twice: as a debit on the INPUT account and as a
                            ' credit on the matching RC_OUTPUT account.
                            Call PostEntToBal(PARTYID, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMTAFTDISC.Name).Value) : Call PostEntToBal(CRDRID, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMTAFTDISC.Name).Value)
                            If DGrdLst.CurrentRow.Cells(DgBTYPE.Name).Value = 2 Then
                                Call PostEntToBal(INPUTIGSTAC, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRIGST.Name).Value) : Call PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRIGST.Name).Value)
                            Else
                                Call PostEntToBal(INPUTSGSTAC, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRSGST.Name).Value) : Call PostEntToBal(INPUTCGSTAC, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRCGST.Name).Value)
                                Call PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRSGST.Name).Value) : Call PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRCGST.Name).Value)
                            End If
                            Call PostEntToBal(INPUTCESSAC, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRCess.Name).Value) : Call PostEntToBal(RC_OUTPUTCESSAC, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgRCess.Name).Value)
                        Else
                            ' Otherwise the claim totals are read as in the debit-note branch.
                            ' Here they raise PARTYID's debit and reduce each input tax debit.
                            Dim ICLAIM As Double = Val(GetValue(structY.Con, "SELECT SUM(TICLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 4", False))
                            Dim SCLAIM As Double = Val(GetValue(structY.Con, "SELECT SUM(TSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 4", False))
                            Dim CCLAIM As Double = Val(GetValue(structY.Con, "SELECT SUM(TCCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 4", False))
                            Dim TCSCESS As Double = Val(GetValue(structY.Con, "SELECT SUM(TCSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 4", False))
                            ' ROUNDCHRGS collects the ALAMT of every filled slot whose GADDLS
                            ' PARTY is 0, then RNDOFF, and is added to PARTYID's debit. An error
                            ' ends the loop but keeps what was summed so far. For example, slot
                            ' amounts 20 and -5 with no PARTY, RNDOFF 0.3, AMTAFTDISC 1000 and
                            ' claims of 0 give a debit of 1015.3.
                            Dim ROUNDCHRGS As Double = 0
                            Try
                                Dim CESSAC As Integer = 0
                                For I As Integer = 1 To 5
                                    Dim ALAC As Integer = GetValue(structY.Con, "SELECT AL" & I & " FROM " & PSTbName & " WHERE SRNO = " & PSTabID) : If ALAC > 0 Then
                                        CESSAC = GetValue(structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & ALAC)
                                        If CESSAC = 0 Then ROUNDCHRGS += GetValue(structY.Con, "SELECT ALAMT" & I & " FROM " & PSTbName & " WHERE SRNO = " & PSTabID)
                                    End If
                                Next
                            Catch : End Try
                            ROUNDCHRGS += DGrdLst.CurrentRow.Cells(DgRNDOFF.Name).Value
                            Call PostEntToBal(PARTYID, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMTAFTDISC.Name).Value + ROUNDCHRGS + (ICLAIM + SCLAIM + CCLAIM + TCSCESS))
                            If DGrdLst.CurrentRow.Cells(DgBTYPE.Name).Value = 2 Then
                                ' Val turns the tax cells into numbers before the claim is
                                ' subtracted. For example, RIGST 180 with ICLAIM 18 debits the
                                ' IGST input account by 162.
                                Call PostEntToBal(INPUTIGSTAC, DEBIT, SUBTRACT, Val(DGrdLst.CurrentRow.Cells(DgRIGST.Name).Value) - ICLAIM)
                            Else
                                Call PostEntToBal(INPUTSGSTAC, DEBIT, SUBTRACT, Val(DGrdLst.CurrentRow.Cells(DgRSGST.Name).Value) - SCLAIM) : Call PostEntToBal(INPUTCGSTAC, DEBIT, SUBTRACT, Val(DGrdLst.CurrentRow.Cells(DgRCGST.Name).Value) - CCLAIM)
                            End If
                            ' CRDRID is credited by the full AMOUNT, unlike PARTYID's debit, which
                            ' is built from AMTAFTDISC, charges, round-off and claims.
                            Call PostEntToBal(INPUTCESSAC, DEBIT, SUBTRACT, Val(DGrdLst.CurrentRow.Cells(DgRCess.Name).Value) - TCSCESS) : Call PostEntToBal(CRDRID, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)

                            ''CALCULATION PART OF OTHER CHARGES WHEN PCTN CASE--
                            Try
                                ' Slots whose GADDLS PARTY is positive are posted to that account
                                ' instead, debiting positive amounts and crediting negative ones,
                                ' the mirror of the sales loop. ROUNDCHRGS only holds each slot
                                ' amount here, after its sum has already been posted.
                                Dim CESSAC As Integer = 0
                                For I As Integer = 1 To 5
                                    Dim ALAC As Integer = GetValue(structY.Con, "SELECT AL" & I & " FROM " & PSTbName & " WHERE SRNO = " & PSTabID) : If ALAC > 0 Then
                                        CESSAC = GetValue(structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & ALAC)
                                        If CESSAC > 0 Then
                                            ROUNDCHRGS = GetValue(structY.Con, "SELECT ALAMT" & I & " FROM " & PSTbName & " WHERE SRNO = " & PSTabID)
                                            If ROUNDCHRGS > 0 Then
                                                Call PostEntToBal(CESSAC, DEBIT, SUBTRACT, ROUNDCHRGS)
                                            Else
                                                Call PostEntToBal(CESSAC, CREDIT, SUBTRACT, Math.Abs(ROUNDCHRGS))
                                            End If
                                        End If
                                    End If
                                Next
                            Catch : End Try
                        End If
                    End If

                    ' Runs for every option once the postings above succeed. As in the other
                    ' branch, an error shows a message and skips this call.
                    Call LedgBackEff(IIf(OptionFlag = OPTSALES Or OptionFlag = OPTDEBITNOTE, L_GSALE, L_GPURCHASE), PSTabID)
                End If
            Catch : MsgBox(Err.Description, vbCritical, "PSReverseEff") : End Try
        End If
        ' For a sale linked to a CBOOK entry through CLINK, the party credit and bank debit of
        ' AMOUNT are taken back, LedgBackEff runs with L_CASH, and the CBook row is deleted. CLINK
        ' is cleared whenever it was positive, even if no CBOOK row was found.
        If OptionFlag = OPTSALES Then
            Try
                CRDRID = Val(DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value.ToString) : Dim CLINK As Integer = GetValue(structY.Con, "SELECT CLINK FROM GSALE WHERE SRNO = " & PSTabID)
                If CLINK > 0 Then
                    If GetValue(structY.Con, "SELECT SRNO FROM CBOOK WHERE SRNO = " & CLINK, False) > 0 Then
                        Dim BANKID As Integer = GetValue(structY.Con, "SELECT BANK FROM CBOOK WHERE SRNO = " & CLINK)
                        Call PostEntToBal(CRDRID, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value) : Call PostEntToBal(BANKID, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value) : Call LedgBackEff(L_CASH, CLINK)
                        Call DBQuery(structY.Con, "DELETE FROM CBook WHERE SRNO = " & CLINK)
                    End If
                    Call DBQuery(structY.Con, "UPDATE GSALE SET CLINK = 0 WHERE SRNO = " & PSTabID)
                    ' With GNOTCASHICLR set to Y, IPAID rows with GFLAG Y, BOPT 2, the current
                    ' IPFlag and BLINK equal to the old CLINK are also deleted.
                    If GSetupArr(GNOTCASHICLR) = "Y" Then
                        Call DBQuery(structY.Con, "DELETE FROM IPAID WHERE GFLAG = 'Y' AND FLAG = " & IPFlag & " AND BOPT = 2 AND [BLINK] = " & CLINK)
                    End If
                End If
            Catch : End Try
        End If
        ' Purchases follow the same steps with the sides swapped: the bank is credited and CRDRID
        ' debited. CLINK is read from and cleared in PSTbName rather than GSALE.
        If OptionFlag = OPTPURCHASE Then
            Try
                CRDRID = Val(DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value.ToString) : Dim CLINK As Integer = GetValue(structY.Con, "SELECT CLINK FROM " & PSTbName & " WHERE SRNO = " & PSTabID)
                If CLINK > 0 Then
                    If GetValue(structY.Con, "SELECT SRNO FROM CBOOK WHERE SRNO = " & CLINK, False) > 0 Then
                        Dim BANKID As Integer = GetValue(structY.Con, "SELECT BANK FROM CBOOK WHERE SRNO = " & CLINK)
                        Call PostEntToBal(BANKID, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value) : Call PostEntToBal(CRDRID, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value) : Call LedgBackEff(L_CASH, CLINK)
                        Call DBQuery(structY.Con, "DELETE FROM CBook WHERE SRNO = " & CLINK)
                    End If
                    Call DBQuery(structY.Con, "UPDATE " & PSTbName & " SET CLINK = 0 WHERE SRNO = " & PSTabID)
                    If GSetupArr(GNOTCASHICLR) = "Y" Then
                        Call DBQuery(structY.Con, "DELETE FROM IPAID WHERE GFLAG = 'Y' AND FLAG = " & IPFlag & " AND BOPT = 2 AND [BLINK] = " & CLINK)
                    End If
                End If
            Catch : End Try
        End If
    End Sub
End Class
End Namespace
