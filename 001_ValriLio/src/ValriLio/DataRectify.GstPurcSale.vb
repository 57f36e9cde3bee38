' Rebuilds balance postings and ledger rows for every non-cancelled purchase invoice (Flag True)
' or sales invoice (Flag False), reading GPURCH or GSALE in SRNO order. Before the loop it deletes
' that run's ledger rows. For purchases it also clears TDSDET rows of PAYTYPE 'P' and the TDETID
' and PISRNO links, so the loop can recreate them without duplicates. For each invoice it copies
' linked-document fields, pushes party and agent onto GGOODDET lines, then posts commission, TDS,
' TCS, the invoice and tax amounts, and additional charges through PostEntToBal and PostToLedg. It
' may also create an IPAID clearing row. Every ledger row of one invoice reuses the LARRY array
' filled from that invoice's header fields.
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class DataRectify
    Inherits Form

    ''' <summary>
    ''' LVal is ByRef, so the caller sees how many invoice rows were processed. It is only added to,
    ''' never reset, so one counter can run across a purchase call and a sales call. The Object
    ''' return value carries no status, because the function always ends by returning True.
    ''' </summary>
    Private Function Rct_GPsUpDt(ByRef LVal As Integer, Optional ByVal Flag As Boolean = False) As Object
        Try
            ' LARRY is the single ledger-row buffer passed to PostToLedg. The header fields are
            ' set once per invoice. Each posting then overwrites only the debit account, credit
            ' account and amount slots, so fields left from an earlier posting of the same invoice
            ' carry into the next one.
            Dim LARRY(9)
            ' These resets apply to purchase runs only. The loop below inserts fresh TDSDET 'P'
            ' rows and rewrites GPURCH.TDETID and GEXPENDITURE.PISRNO, so stale links from an
            ' earlier run would otherwise remain.
            If Flag Then
                Call DBQuery(structY.Con, "DELETE FROM TDSDET WHERE PAYTYPE = 'P'", False, True, "")
                Call DBQuery(structY.Con, "UPDATE GPURCH SET TDETID=0", False, True, "")
                Call DBQuery(structY.Con, "UPDATE GEXPENDITURE SET PISRNO=0", False, True, "")
            End If
            ' Deletes every ledger row of this run's entry type, so the PostToLedg calls below
            ' rebuild that ledger from empty instead of adding to old rows.
            Call DBQuery(structY.Con, "DELETE FROM LEDGER WHERE EntType = " & IIf(Flag, L_GPURCHASE, L_GSALE), True, True, "")
            ' Shows "Purchase Invoice(s)" or "Sales Invoice(s)" so the user knows which pass is
            ' running.
            LblOpt.Text = IIf(Flag, "Purchase", "Sales") & " Invoice(s)"
            LblOpt.Refresh()
            ProgressBar1.Value = 0
            ProgressBar1.Step = 1
            ' The count uses the same table and CNCLFLG filter as the reader below, so the bar's
            ' Maximum matches the number of loop passes.
            ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(*) FROM [G" & IIf(Flag, "PURCH", "SALE") & "] WHERE CNCLFLG <> 'Y'", False))
            ' Rows with CNCLFLG 'Y' are skipped. In SQL a NULL CNCLFLG also fails the <> 'Y' test,
            ' so those rows are skipped as well. SRNO ordering makes the ledger rows come out in
            ' invoice serial order.
            structY.Cmd = New OleDbCommand("SELECT * FROM [G" & IIf(Flag, "PURCH", "SALE") & "] WHERE CNCLFLG <> 'Y' ORDER BY SRNO", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            While structY.Dr.Read
                ' Setting a ProgressBar Value above Maximum throws. That can happen if rows change
                ' between the count and the read. The empty Catch keeps such a UI error from
                ' ending the run.
                Try
                    ProgressBar1.Value += 1
                    Me.lblcount.Text = ProgressBar1.Value & "/" & ProgressBar1.Maximum
                    ProgressBar1.Update()
                    lblcount.Update()
                Catch
                End Try
                Try
                    ' ENTFLAG 2 marks an invoice tied to another document. That document is named
                    ' by INVCTYPESTR (its type) and INVCTYPE (its SRNO), and IYEAR picks the
                    ' database that holds it. If any read here fails, the empty Catch skips only
                    ' this refresh step.
                    If structY.Dr("ENTFLAG") = 2 Then
                        Dim ICon As OleDbConnection, ICmd As OleDbCommand, IDr As OleDbDataReader
                        ' IYEAR 0 means the linked document is in the current database, so the
                        ' shared connection is reused. Any other value opens ACCYEAR.MDB in the
                        ' folder named by that year under COMPPATH.
                        If structY.Dr("IYEAR") = 0 Then
                            ICon = structY.Con
                        Else
                            ICon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & COMPPATH & "\" & structY.Dr("IYEAR") & "\ACCYEAR.MDB;Jet OLEDB:Database Password=" & MstrPswd & ";")
                            ICon.Open()
                        End If
                        ' A linked expenditure document ('E') copies DOCNO, DOCDATE, CATEGORY and
                        ' TOTAL into the I* columns, with IINVCTYPE fixed at 1. IEXFORMAT becomes
                        ' "B2B" when either PGSTNO or CGSTNO is non-empty, and "B2BUR" otherwise.
                        If structY.Dr("INVCTYPESTR").ToString = "E" Then
                            ICmd = New OleDbCommand("SELECT * FROM GEXPENDITURE WHERE SRNO=" & structY.Dr("INVCTYPE"), ICon)
                            IDr = ICmd.ExecuteReader
                            ' The reader is advanced once before HasRows is checked. Only the
                            ' first matching row is used, and a missing document leaves the
                            ' invoice's I* columns unchanged.
                            IDr.Read()
                            If IDr.HasRows Then
                                If Flag Then
                                    ' IDATE is written as the field's ToString text, so its format
                                    ' follows the current culture. Single quotes in DOCNO are
                                    ' doubled to keep the SQL literal intact.
                                    Call DBQuery(structY.Con, "UPDATE GPURCH SET IBILL = '" & Replace(IDr("DOCNO").ToString, "'", "''") & "',IDATE = '" & IDr("DOCDATE").ToString & "',IINVCTYPE = " & 1 & ",IEXFORMAT = '" & IIf(IDr("PGSTNO") <> "" Or IDr("CGSTNO") <> "", "B2B", "B2BUR") & "',ICATEGORY = " & IDr("CATEGORY") & ",IAMOUNT = " & IDr("TOTAL") & " WHERE [SRNO] = " & structY.Dr("SRNO"), False, True, "")
                                Else
                                    Call DBQuery(structY.Con, "UPDATE GSALE  SET IBILL = '" & Replace(IDr("DOCNO").ToString, "'", "''") & "',IDATE = '" & IDr("DOCDATE").ToString & "',IINVCTYPE = " & 1 & ",IEXFORMAT = '" & IIf(IDr("PGSTNO") <> "" Or IDr("CGSTNO") <> "", "B2B", "B2BUR") & "',ICATEGORY = " & IDr("CATEGORY") & ",IAMOUNT = " & IDr("TOTAL") & " WHERE [SRNO] = " & structY.Dr("SRNO"), False, True, "")
                                End If
                                ' Stores this invoice's SRNO on the expenditure row as a
                                ' back-link. It runs in both sales and purchase passes, but only
                                ' purchase passes clear PISRNO first.
                                Call DBQuery(structY.Con, "UPDATE GEXPENDITURE SET PISRNO=" & structY.Dr("SRNO") & " WHERE SRNO=" & IDr("SRNO"), False, True, "")
                            End If
                            ICmd.Dispose()
                            IDr.Close()
                        Else
                            ' An INVCTYPESTR of "S" reads the linked row from GSALE; any other
                            ' value reads GPURCH. BILL, DATE, INVCTYPE, EXFORMAT, CATEGORY and
                            ' AMOUNT are copied directly into the matching I* columns.
                            ICmd = New OleDbCommand("SELECT BILL,DATE,INVCTYPE,EXFORMAT,CATEGORY,AMOUNT,SRNO FROM " & IIf(structY.Dr("INVCTYPESTR") = "S", "GSALE", "GPURCH") & " WHERE SRNO=" & structY.Dr("INVCTYPE"), ICon)
                            IDr = ICmd.ExecuteReader
                            IDr.Read()
                            If IDr.HasRows Then
                                If Flag Then
                                    Call DBQuery(structY.Con, "UPDATE GPURCH SET IBILL = '" & Replace(IDr("BILL").ToString, "'", "''") & "',IDATE = '" & IDr("DATE").ToString & "',IINVCTYPE = " & IDr("INVCTYPE") & ",IEXFORMAT = '" & IDr("EXFORMAT").ToString & "',ICATEGORY = " & IDr("CATEGORY") & ",IAMOUNT = " & IDr("AMOUNT") & " WHERE [SRNO] = " & structY.Dr("SRNO"), False, True, "")
                                Else
                                    Call DBQuery(structY.Con, "UPDATE GSALE  SET IBILL = '" & Replace(IDr("BILL").ToString, "'", "''") & "',IDATE = '" & IDr("DATE").ToString & "',IINVCTYPE = " & IDr("INVCTYPE") & ",IEXFORMAT = '" & IDr("EXFORMAT").ToString & "',ICATEGORY = " & IDr("CATEGORY") & ",IAMOUNT = " & IDr("AMOUNT") & " WHERE [SRNO] = " & structY.Dr("SRNO"), False, True, "")
                                End If
                            End If
                            ICmd.Dispose()
                            IDr.Close()
                        End If
                        ' Only a connection opened for another year is closed here. When IYEAR is
                        ' 0, ICon is the shared connection, and the outer reader still needs it
                        ' open.
                        If structY.Dr("IYEAR") > 0 Then ICon.Close()
                    End If
                Catch
                End Try
                Try
                    ' Copies the invoice's party, trimmed party name and agent onto its GGOODDET
                    ' lines. The lines are matched by SLINK = SRNO and by FLAG BILL_IN for
                    ' purchases or BILL_OUT for sales.
                    Call DBQuery(structY.Con, "UPDATE GGOODDET SET PARTY=" & structY.Dr("PARTY") & ",PARTYNM='" & Replace(structY.Dr("PARTYNM").ToString.Trim, "'", "''") & "',AGENT=" & structY.Dr("AGENT") & " WHERE FLAG=" & IIf(Flag, BILL_IN, BILL_OUT) & " AND SLINK=" & structY.Dr("SRNO"), False, True, "")
                Catch
                End Try
                ' Header values shared by every ledger row of this invoice: DATE fills both date
                ' slots, BILL is the reference and SRNO is the link. This line is outside any
                ' inner Try, so a bad column here jumps to the outer Catch and ends the whole run.
                LARRY(LDATE) = structY.Dr("DATE") : LARRY(LADATE) = LARRY(LDATE) : LARRY(LREFNO) = structY.Dr("BILL") : LARRY(LREMARK) = structY.Dr("REMARK").ToString : LARRY(LLINK) = structY.Dr("SRNO")
                Try
                    ' Commission values are held as Integer. A fractional ACOMM is therefore
                    ' rounded by VB's banker's rounding before posting; for example, 12.5 becomes
                    ' 12.
                    Dim LCOMMISAMNT As Integer = structY.Dr("ACOMM"), LCOMMISAC As Integer = structY.Dr("AGCOMMAC"), LAGENT As Integer = structY.Dr("AGENT")
                    ' Chooses the commission direction. The first branch covers ENTFLAG 1, or
                    ' ENTFLAG 2 linked to a document of the same side as this run (P or E in a
                    ' purchase run, S in a sales run). It credits the agent and debits the
                    ' commission account. The ElseIf covers ENTFLAG 2 linked to the opposite side
                    ' and reverses both legs. For example, in a sales run with ENTFLAG 2,
                    ' INVCTYPESTR "P" and ACOMM 500, the commission account is credited 500 and
                    ' the agent debited 500.
                    If (structY.Dr("ENTFLAG") = 1) Or (Flag = True And structY.Dr("ENTFLAG") = 2 And (structY.Dr("INVCTYPESTR") = "P" Or structY.Dr("INVCTYPESTR").ToString = "E")) Or (Flag = False And structY.Dr("ENTFLAG") = 2 And structY.Dr("INVCTYPESTR") = "S") Then
                        ' Commission is posted only when the amount, the commission account and
                        ' the agent are all positive. Otherwise no balance or ledger entry is
                        ' made.
                        If LCOMMISAMNT > 0 And LCOMMISAC > 0 And LAGENT > 0 Then
                            Call PostEntToBal(LAGENT, CREDIT, ADDITION, LCOMMISAMNT)
                            Call PostEntToBal(LCOMMISAC, DEBIT, ADDITION, LCOMMISAMNT)
                            ' LREMARK is set to the commission amount. Later PostToLedg calls for
                            ' this same invoice keep that remark, because only the header
                            ' assignment on the next row resets it.
                            LARRY(LDBACC) = LCOMMISAC : LARRY(LCRACC) = LAGENT : LARRY(LAMNT) = LCOMMISAMNT : LARRY(LREMARK) = LCOMMISAMNT
                            ' The ledger entry type is L_GPURCHASE in any purchase run and for any
                            ' ENTFLAG 2 row. Only ENTFLAG 1 rows in a sales run get L_GSALE.
                            Call PostToLedg(LARRY, False, IIf(Flag = True Or structY.Dr("ENTFLAG") = 2, L_GPURCHASE, L_GSALE))
                        End If
                    ElseIf (Flag = True And structY.Dr("ENTFLAG") = 2 And structY.Dr("INVCTYPESTR") = "S") Or (Flag = False And structY.Dr("ENTFLAG") = 2 And (structY.Dr("INVCTYPESTR") = "P" Or structY.Dr("INVCTYPESTR").ToString = "E")) Then
                        If LCOMMISAMNT > 0 And LCOMMISAC > 0 And LAGENT > 0 Then
                            Call PostEntToBal(LCOMMISAC, CREDIT, ADDITION, LCOMMISAMNT)
                            Call PostEntToBal(LAGENT, DEBIT, ADDITION, LCOMMISAMNT)
                            LARRY(LDBACC) = LAGENT : LARRY(LCRACC) = LCOMMISAC : LARRY(LAMNT) = LCOMMISAMNT : LARRY(LREMARK) = LCOMMISAMNT
                            Call PostToLedg(LARRY, False, IIf(Flag = True Or structY.Dr("ENTFLAG") = 2, L_GPURCHASE, L_GSALE))
                        End If
                    End If
                Catch
                End Try
                ' Sales-side postings come first. The Else branch holds the purchase-side mirror,
                ' where each debit and credit pair is swapped.
                If Flag = False Then
                    Try
                        ' Sales TDS is posted only when TAMT and TDSAC are both positive and the
                        ' category is 3, 4 or 5, as GPurcSale posts it. Category 3 debits the
                        ' party and credits the TDS account; categories 4 and 5 reverse this.
                        If structY.Dr("TAMT") > 0 And structY.Dr("TDSAC") > 0 And (structY.Dr("CATEGORY") = 3 Or structY.Dr("CATEGORY") = 4 Or structY.Dr("CATEGORY") = 5) Then
                            If structY.Dr("CATEGORY") = 3 Then
                                Call PostEntToBal(structY.Dr("PARTY"), DEBIT, ADDITION, structY.Dr("TAMT"))
                                Call PostEntToBal(structY.Dr("TDSAC"), CREDIT, ADDITION, structY.Dr("TAMT"))
                                LARRY(LDBACC) = structY.Dr("PARTY") : LARRY(LCRACC) = structY.Dr("TDSAC") : LARRY(LAMNT) = structY.Dr("TAMT")
                            ElseIf structY.Dr("CATEGORY") = 4 Or structY.Dr("CATEGORY") = 5 Then
                                Call PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("TAMT"))
                                Call PostEntToBal(structY.Dr("TDSAC"), DEBIT, ADDITION, structY.Dr("TAMT"))
                                LARRY(LDBACC) = structY.Dr("TDSAC") : LARRY(LCRACC) = structY.Dr("PARTY") : LARRY(LAMNT) = structY.Dr("TAMT")
                            End If
                            ' One ledger row records whichever TDS case matched, under the sales
                            ' entry type.
                            Call PostToLedg(LARRY, False, L_GSALE)
                        End If
                        'TCS ACCOMODATION
                        Try
                            ' Sales TCS is posted only when CurrYear passes the year check,
                            ' CATEGORY is 5, and TCSAMT and TCSAC are positive. The party is
                            ' debited and the TCS account credited. If the TDS step above throws,
                            ' the outer Catch skips this step too.
                            If CurrYear >= 2020 Then
                                If structY.Dr("TCSAMT") > 0 And structY.Dr("TCSAC") > 0 And structY.Dr("CATEGORY") = 5 Then
                                    Call PostEntToBal(structY.Dr("PARTY"), DEBIT, ADDITION, structY.Dr("TCSAMT"))
                                    Call PostEntToBal(structY.Dr("TCSAC"), CREDIT, ADDITION, structY.Dr("TCSAMT"))
                                    LARRY(LDBACC) = structY.Dr("PARTY") : LARRY(LCRACC) = structY.Dr("TCSAC") : LARRY(LAMNT) = structY.Dr("TCSAMT")
                                    Call PostToLedg(LARRY, False, L_GSALE)
                                End If
                            End If
                        Catch
                        End Try
                    Catch
                    End Try
                    ' When GDEFSLPOST is "Y", the whole AMOUNT goes party-to-TRADACC as one entry.
                    ' There is no tax split and no additional-charge posting.
                    If GSetupArr(GDEFSLPOST) = "Y" Then
                        Call PostEntToBal(structY.Dr("PARTY"), DEBIT, ADDITION, structY.Dr("AMOUNT"))
                        Call PostEntToBal(structY.Dr("TRADACC"), CREDIT, ADDITION, structY.Dr("AMOUNT"))
                        LARRY(LDBACC) = structY.Dr("PARTY") : LARRY(LCRACC) = structY.Dr("TRADACC") : LARRY(LAMNT) = structY.Dr("AMOUNT")
                        Call PostToLedg(LARRY, False, L_GSALE)
                    Else
                        ' DISCRNDAMT gathers additional-charge amounts whose GADDLS row has no
                        ' party, plus RNDOFF. These are folded into the TRADACC credit. For
                        ' example, AL1 at 50 with no party, AL2 at 30 with a party and RNDOFF 0.4
                        ' give 50.4; AL2's 30 is posted separately in the loop further down.
                        Dim DISCRNDAMT As Double = 0
                        Try
                            Dim AlParty As Integer = 0
                            For i = 1 To 5
                                If structY.Dr("AL" & i) > 0 Then
                                    AlParty = GetValue(structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & structY.Dr("AL" & i), True)
                                    ' In sales, negative no-party amounts are also summed (any
                                    ' nonzero value). The purchase loop further down adds only
                                    ' positive ones.
                                    If AlParty = 0 And structY.Dr("ALAmt" & i) <> 0 Then DISCRNDAMT += structY.Dr("ALAmt" & i)
                                End If
                            Next
                        Catch
                        End Try
                        DISCRNDAMT += structY.Dr("RNDOFF")
                        ' A sales-run invoice linked to a purchase or expenditure document takes
                        ' this path. Claim sums from its GGOODDET lines with Flag RET_PURC and
                        ' ITCVAL 4 are moved out of the output tax credits into the TRADACC
                        ' credit. For example, IGST 180 with TCSCOL 60 credits OUTPUTIGSTAC 120
                        ' and adds 60 to TRADACC.
                        If (structY.Dr("INVCTYPESTR") = "P" Or structY.Dr("INVCTYPESTR").ToString = "E") And structY.Dr("ENTFLAG") = 2 Then
                            Dim TCSCOL As Double = Val(GetValue(structY.Con, "SELECT SUM(TICLAIM) FROM GGOODDET WHERE Flag = " & RET_PURC & " AND SLINK = " & structY.Dr("SRNO") & " AND ITCVAL = 4", False)), TCSCOLSTAX As Double = Val(GetValue(structY.Con, "SELECT SUM(TSCLAIM) FROM GGOODDET WHERE Flag = " & RET_PURC & " AND SLINK = " & structY.Dr("SRNO") & " AND ITCVAL = 4", False)), TCSCOLCTAX As Double = Val(GetValue(structY.Con, "SELECT SUM(TCCLAIM) FROM GGOODDET WHERE Flag = " & RET_PURC & " AND SLINK = " & structY.Dr("SRNO") & " AND ITCVAL = 4", False)), TCSCOLCESS As Double = Val(GetValue(structY.Con, "SELECT SUM(TCSCLAIM) FROM GGOODDET WHERE Flag = " & RET_PURC & " AND SLINK = " & structY.Dr("SRNO") & " AND ITCVAL = 4", False))
                            ' The party is debited the full AMOUNT. The credits are split between
                            ' TRADACC and the tax accounts.
                            Call PostEntToBal(structY.Dr("PARTY"), DEBIT, ADDITION, structY.Dr("AMOUNT"))
                            Call PostEntToBal(structY.Dr("TRADACC"), CREDIT, ADDITION, structY.Dr("AMTAFTDISC") + DISCRNDAMT + (TCSCOL + TCSCOLSTAX + TCSCOLCTAX + TCSCOLCESS))
                            If structY.Dr("BTYPE") = 2 Then
                                ' BTYPE 2 posts tax through the IGST account alone. Any other
                                ' BTYPE posts SGST and CGST separately. Cess is posted in both
                                ' cases.
                                Call PostEntToBal(OUTPUTIGSTAC, CREDIT, ADDITION, structY.Dr("IGST") - TCSCOL)
                            Else
                                Call PostEntToBal(OUTPUTSGSTAC, CREDIT, ADDITION, structY.Dr("SGST") - TCSCOLSTAX)
                                Call PostEntToBal(OUTPUTCGSTAC, CREDIT, ADDITION, structY.Dr("CGST") - TCSCOLCTAX)
                            End If
                            Call PostEntToBal(OUTPUTCESSAC, CREDIT, ADDITION, structY.Dr("CESS") - TCSCOLCESS)
                            ' After the party-to-TRADACC row, the tax ledger rows below keep the
                            ' party as debit and change only the credit account and amount.
                            ' Balances above are posted even for zero or negative tax, but a tax
                            ' ledger row is written only when its amount is positive.
                            LARRY(LDBACC) = structY.Dr("PARTY") : LARRY(LCRACC) = structY.Dr("TRADACC") : LARRY(LAMNT) = structY.Dr("AMTAFTDISC") + DISCRNDAMT + (TCSCOL + TCSCOLSTAX + TCSCOLCTAX + TCSCOLCESS)
                            Call PostToLedg(LARRY, False, L_GSALE)
                            'TCS ACCOMODATION
                            If structY.Dr("BTYPE") = 2 Then
                                If structY.Dr("IGST") - TCSCOL > 0 Then
                                    LARRY(LCRACC) = OUTPUTIGSTAC : LARRY(LAMNT) = structY.Dr("IGST") - TCSCOL
                                    Call PostToLedg(LARRY, False, L_GSALE)
                                End If
                            Else
                                If structY.Dr("SGST") - TCSCOLSTAX > 0 Then
                                    LARRY(LCRACC) = OUTPUTSGSTAC : LARRY(LAMNT) = structY.Dr("SGST") - TCSCOLSTAX
                                    Call PostToLedg(LARRY, False, L_GSALE)
                                End If
                                If structY.Dr("CGST") - TCSCOLCTAX > 0 Then
                                    LARRY(LCRACC) = OUTPUTCGSTAC : LARRY(LAMNT) = structY.Dr("CGST") - TCSCOLCTAX
                                    Call PostToLedg(LARRY, False, L_GSALE)
                                End If
                            End If
                            If structY.Dr("CESS") - TCSCOLCESS > 0 Then
                                LARRY(LCRACC) = OUTPUTCESSAC : LARRY(LAMNT) = structY.Dr("CESS") - TCSCOLCESS
                                Call PostToLedg(LARRY, False, L_GSALE)
                            End If
                        Else
                            ' An ordinary sales invoice has the same split with no claim
                            ' deductions. The party is debited AMOUNT, and TRADACC is credited
                            ' AMTAFTDISC plus DISCRNDAMT.
                            Call PostEntToBal(structY.Dr("PARTY"), DEBIT, ADDITION, structY.Dr("AMOUNT"))
                            Call PostEntToBal(structY.Dr("TRADACC"), CREDIT, ADDITION, structY.Dr("AMTAFTDISC") + DISCRNDAMT)
                            If structY.Dr("BTYPE") = 2 Then
                                Call PostEntToBal(OUTPUTIGSTAC, CREDIT, ADDITION, structY.Dr("IGST"))
                            Else
                                Call PostEntToBal(OUTPUTSGSTAC, CREDIT, ADDITION, structY.Dr("SGST"))
                                Call PostEntToBal(OUTPUTCGSTAC, CREDIT, ADDITION, structY.Dr("CGST"))
                            End If
                            Call PostEntToBal(OUTPUTCESSAC, CREDIT, ADDITION, structY.Dr("CESS"))
                            LARRY(LDBACC) = structY.Dr("PARTY") : LARRY(LCRACC) = structY.Dr("TRADACC") : LARRY(LAMNT) = structY.Dr("AMTAFTDISC") + DISCRNDAMT
                            Call PostToLedg(LARRY, False, L_GSALE)
                            If structY.Dr("BTYPE") = 2 Then
                                If structY.Dr("IGST") > 0 Then
                                    LARRY(LCRACC) = OUTPUTIGSTAC : LARRY(LAMNT) = structY.Dr("IGST")
                                    Call PostToLedg(LARRY, False, L_GSALE)
                                End If
                            Else
                                If structY.Dr("SGST") > 0 Then
                                    LARRY(LCRACC) = OUTPUTSGSTAC : LARRY(LAMNT) = structY.Dr("SGST")
                                    Call PostToLedg(LARRY, False, L_GSALE)
                                End If
                                If structY.Dr("CGST") > 0 Then
                                    LARRY(LCRACC) = OUTPUTCGSTAC : LARRY(LAMNT) = structY.Dr("CGST")
                                    Call PostToLedg(LARRY, False, L_GSALE)
                                End If
                            End If
                            If structY.Dr("CESS") > 0 Then
                                LARRY(LCRACC) = OUTPUTCESSAC : LARRY(LAMNT) = structY.Dr("CESS")
                                Call PostToLedg(LARRY, False, L_GSALE)
                            End If
                        End If
                        ' Additional charges whose GADDLS row has a party are posted against that
                        ' party. A positive amount credits it, with the invoice party as ledger
                        ' debit. A negative amount debits it by the absolute value, with the
                        ' ledger sides swapped. For example, AlAmt2 of -25 debits that party 25.
                        ' Only the GADDLS party's balance changes here.
                        Try
                            Dim LPARTY As Integer = 0, LAMT As Double = 0
                            For i = 1 To 5
                                If structY.Dr("AL" & i) > 0 Then
                                    LPARTY = GetValue(structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & structY.Dr("AL" & i), True)
                                    LAMT = structY.Dr("AlAmt" & i)
                                    If LPARTY > 0 And LAMT <> 0 Then
                                        If LAMT > 0 Then
                                            Call PostEntToBal(LPARTY, CREDIT, ADDITION, LAMT)
                                            LARRY(LDBACC) = structY.Dr("Party") : LARRY(LCRACC) = LPARTY
                                        Else
                                            Call PostEntToBal(LPARTY, DEBIT, ADDITION, Math.Abs(LAMT))
                                            LARRY(LDBACC) = LPARTY : LARRY(LCRACC) = structY.Dr("Party")
                                        End If
                                        LARRY(LAMNT) = Math.Abs(LAMT)
                                        Call PostToLedg(LARRY, False, L_GSALE)
                                    End If
                                End If
                            Next
                        Catch
                        End Try
                    End If
                Else
                    Try
                        ' Purchase TDS covers categories 3 to 5. Category 3 credits the party and
                        ' debits TDSAC, while categories 4 and 5 reverse this and also maintain
                        ' the TDSDET record.
                        If structY.Dr("TAMT") > 0 And structY.Dr("TDSAC") > 0 And (structY.Dr("CATEGORY") = 3 Or structY.Dr("CATEGORY") = 4 Or structY.Dr("CATEGORY") = 5) Then
                            If structY.Dr("CATEGORY") = 3 Then
                                Call PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("TAMT"))
                                Call PostEntToBal(structY.Dr("TDSAC"), DEBIT, ADDITION, structY.Dr("TAMT"))
                                LARRY(LDBACC) = structY.Dr("TDSAC") : LARRY(LCRACC) = structY.Dr("PARTY") : LARRY(LAMNT) = structY.Dr("TAMT")
                            ElseIf structY.Dr("CATEGORY") = 4 Or structY.Dr("CATEGORY") = 5 Then
                                Call PostEntToBal(structY.Dr("PARTY"), DEBIT, ADDITION, structY.Dr("TAMT"))
                                Call PostEntToBal(structY.Dr("TDSAC"), CREDIT, ADDITION, structY.Dr("TAMT"))
                                LARRY(LDBACC) = structY.Dr("PARTY") : LARRY(LCRACC) = structY.Dr("TDSAC") : LARRY(LAMNT) = structY.Dr("TAMT")
                                Try
                                    ' A TDSDET row is created only when the party's BALANCE row
                                    ' has AUTOTDSAT "PE". Otherwise any TDSDET row already linked
                                    ' through TDETID is deleted. Failures in this block are
                                    ' swallowed, so the TDS ledger row further down is still
                                    ' posted.
                                    If GetValue(structY.Con, "SELECT AUTOTDSAT FROM BALANCE WHERE SRNO = " & structY.Dr("Party"), False) = "PE" Then
                                        Dim TDSSECTCODE As String = ""
                                        Try
                                            ' The invoice's TDSSECT is preferred. If it is empty
                                            ' or unreadable, the section name comes from the
                                            ' party's TSECT, looked up in NPAY.
                                            TDSSECTCODE = structY.Dr("TDSSECT").ToString
                                        Catch
                                        End Try
                                        Dim PAYPAN As String
                                        Try
                                            PAYPAN = GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO=" & structY.Dr("PARTY"), False)
                                            If TDSSECTCODE = "" Then
                                                Dim TDSSectCode1 As Integer = GetValue(structC.Con, "SELECT TSECT FROM PARTY WHERE SRNO=" & structY.Dr("PARTY"), False)
                                                TDSSECTCODE = GetValue(structM.Con, "SELECT SECNAME FROM NPAY WHERE SRNO=" & TDSSectCode1, False)
                                            End If
                                            ' The new SRNO comes from GetNextId. A minimal row is
                                            ' inserted first, then filled with the payee, PAN,
                                            ' section, invoice amount, date and TDS amount.
                                            ' Finally the invoice's TDETID is pointed at it.
                                            Dim TDSINVID As Integer = GetNextId(structY.Con, "TDSDET", -1)
                                            Call DBQuery(structY.Con, "INSERT INTO TDSDET (SRNO,PAYTYPE) VALUES (" & TDSINVID & ",'P')", True, True, " SRNO=" & TDSINVID)
                                            Call DBQuery(structY.Con, "UPDATE TDSDET SET PNAME = '" & Replace(structY.Dr("PARTYNM").ToString.Trim, "'", "''") & "',PPAN = '" & Replace(PAYPAN, "'", "''") & "',PARTYID = " & structY.Dr("PARTY") & ",SECT = '" & Replace(TDSSECTCODE, "'", "''") & "',PAYAMT = " & structY.Dr("AMOUNT") & ",PAYDATE='" & structY.Dr("DATE") & "',TDSAMT = " & structY.Dr("TAMT") & " WHERE SRNO = " & TDSINVID, False, True, "")
                                            Call DBQuery(structY.Con, "UPDATE GPURCH SET TDETID=" & TDSINVID & " WHERE SRNO = " & structY.Dr("SRNO"), False, True, "")
                                        Catch
                                        End Try
                                    Else
                                        Try
                                            If structY.Dr("TDETID") > 0 Then Call DBQuery(structY.Con, "DELETE FROM TDSDET WHERE SRNO = " & structY.Dr("TDETID"), False, True, "")
                                        Catch
                                        End Try
                                    End If
                                Catch
                                End Try
                            End If
                            ' One ledger row records the purchase TDS for whichever category
                            ' matched, after any TDSDET work.
                            Call PostToLedg(LARRY, False, L_GPURCHASE)
                        End If
                        'TCS ACCOMODATION
                        Try
                            ' Purchase TCS mirrors the sales case under the same conditions: the
                            ' TCS account is debited and the party credited.
                            If CurrYear >= 2020 Then
                                If structY.Dr("TCSAMT") > 0 And structY.Dr("TCSAC") > 0 And structY.Dr("CATEGORY") = 5 Then
                                    Call PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("TCSAMT"))
                                    Call PostEntToBal(structY.Dr("TCSAC"), DEBIT, ADDITION, structY.Dr("TCSAMT"))
                                    LARRY(LDBACC) = structY.Dr("TCSAC") : LARRY(LCRACC) = structY.Dr("PARTY") : LARRY(LAMNT) = structY.Dr("TCSAMT")
                                    Call PostToLedg(LARRY, False, L_GPURCHASE)
                                End If
                            End If
                        Catch
                        End Try
                    Catch
                    End Try
                    If GSetupArr(GDEFSLPOST) = "Y" Then
                        ' Under GDEFSLPOST, only ENTFLAG 1 invoices of CATEGORY 2 get a tax split,
                        ' credited to the RC_OUTPUT accounts. TRADACC's balance is debited AMOUNT,
                        ' while its ledger row carries AMTAFTDISC plus RNDOFF.
                        If (structY.Dr("ENTFLAG") = 1 And structY.Dr("CATEGORY") = 2) Then
                            Dim DISCRNDAMT As Double = 0
                            DISCRNDAMT += structY.Dr("RNDOFF")
                            Call PostEntToBal(structY.Dr("TRADACC"), DEBIT, ADDITION, structY.Dr("AMOUNT"))
                            Call PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("AMTAFTDISC") + DISCRNDAMT)
                            If structY.Dr("BTYPE") = 2 Then
                                Call PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, structY.Dr("IGST"))
                            Else
                                Call PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, structY.Dr("SGST"))
                                Call PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, structY.Dr("CGST"))
                            End If
                            Call PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, structY.Dr("CESS"))
                            LARRY(LDBACC) = structY.Dr("TRADACC") : LARRY(LCRACC) = structY.Dr("PARTY") : LARRY(LAMNT) = structY.Dr("AMTAFTDISC") + DISCRNDAMT
                            Call PostToLedg(LARRY, False, L_GPURCHASE)
                            ' The tax ledger rows keep TRADACC as debit and change only the credit
                            ' account and amount. A row is written only for a positive tax value.
                            If structY.Dr("BTYPE") = 2 Then
                                If structY.Dr("IGST") > 0 Then
                                    LARRY(LCRACC) = RC_OUTPUTIGSTAC : LARRY(LAMNT) = structY.Dr("IGST")
                                    Call PostToLedg(LARRY, False, L_GPURCHASE)
                                End If
                            Else
                                If structY.Dr("SGST") > 0 Then
                                    LARRY(LCRACC) = RC_OUTPUTSGSTAC : LARRY(LAMNT) = structY.Dr("SGST")
                                    Call PostToLedg(LARRY, False, L_GPURCHASE)
                                End If
                                If structY.Dr("CGST") > 0 Then
                                    LARRY(LCRACC) = RC_OUTPUTCGSTAC : LARRY(LAMNT) = structY.Dr("CGST")
                                    Call PostToLedg(LARRY, False, L_GPURCHASE)
                                End If
                            End If
                            If structY.Dr("CESS") > 0 Then
                                LARRY(LCRACC) = RC_OUTPUTCESSAC : LARRY(LAMNT) = structY.Dr("CESS")
                                Call PostToLedg(LARRY, False, L_GPURCHASE)
                            End If
                        Else
                            ' Every other purchase under GDEFSLPOST posts the flat AMOUNT from
                            ' TRADACC to the party in a single row.
                            Call PostEntToBal(structY.Dr("TRADACC"), DEBIT, ADDITION, structY.Dr("AMOUNT"))
                            Call PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("AMOUNT"))
                            LARRY(LDBACC) = structY.Dr("TRADACC") : LARRY(LCRACC) = structY.Dr("PARTY") : LARRY(LAMNT) = structY.Dr("AMOUNT")
                            Call PostToLedg(LARRY, False, L_GPURCHASE)
                        End If
                    Else
                        ' For ENTFLAG 1 invoices of CATEGORY 2 in normal mode, each tax is debited
                        ' to its INPUT account and credited to its RC_OUTPUT account. The tax
                        ' therefore nets out within the tax accounts, and the party is credited
                        ' only AMTAFTDISC plus RNDOFF.
                        If structY.Dr("ENTFLAG") = 1 And structY.Dr("CATEGORY") = 2 Then
                            Call PostEntToBal(structY.Dr("TRADACC"), DEBIT, ADDITION, structY.Dr("AMTAFTDISC") + structY.Dr("RNDOFF"))
                            Call PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("AMTAFTDISC") + structY.Dr("RNDOFF"))
                            If structY.Dr("BTYPE") = 2 Then
                                Call PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, structY.Dr("IGST"))
                                Call PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, structY.Dr("IGST"))
                            Else
                                Call PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, structY.Dr("SGST"))
                                Call PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, structY.Dr("CGST"))
                                Call PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, structY.Dr("SGST"))
                                Call PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, structY.Dr("CGST"))
                            End If
                            Call PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, structY.Dr("CESS"))
                            Call PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, structY.Dr("CESS"))
                            LARRY(LDBACC) = structY.Dr("TRADACC") : LARRY(LCRACC) = structY.Dr("PARTY") : LARRY(LAMNT) = structY.Dr("AMTAFTDISC") + structY.Dr("RNDOFF")
                            Call PostToLedg(LARRY, False, L_GPURCHASE)
                            ' Each positive tax gets its own ledger row pairing the INPUT account
                            ' as debit with the matching RC_OUTPUT account as credit.
                            If structY.Dr("BTYPE") = 2 Then
                                If structY.Dr("IGST") > 0 Then
                                    LARRY(LAMNT) = structY.Dr("IGST") : LARRY(LDBACC) = INPUTIGSTAC : LARRY(LCRACC) = RC_OUTPUTIGSTAC
                                    Call PostToLedg(LARRY, False, L_GPURCHASE)
                                End If
                            Else
                                If structY.Dr("SGST") > 0 Then
                                    LARRY(LAMNT) = structY.Dr("SGST") : LARRY(LDBACC) = INPUTSGSTAC : LARRY(LCRACC) = RC_OUTPUTSGSTAC
                                    Call PostToLedg(LARRY, False, L_GPURCHASE)
                                End If
                                If structY.Dr("CGST") > 0 Then
                                    LARRY(LAMNT) = structY.Dr("CGST") : LARRY(LDBACC) = INPUTCGSTAC : LARRY(LCRACC) = RC_OUTPUTCGSTAC
                                    Call PostToLedg(LARRY, False, L_GPURCHASE)
                                End If
                            End If
                            If structY.Dr("CESS") > 0 Then
                                LARRY(LAMNT) = structY.Dr("CESS") : LARRY(LDBACC) = INPUTCESSAC : LARRY(LCRACC) = RC_OUTPUTCESSAC
                                Call PostToLedg(LARRY, False, L_GPURCHASE)
                            End If
                        Else
                            ' For regular purchases, claim sums from BILL_IN GGOODDET lines with
                            ' ITCVAL 4 are removed from the input tax debits and added to the
                            ' TRADACC debit. For example, CGST 90 with CGSTCOL 90 debits
                            ' INPUTCGSTAC 0, skips its ledger row, and adds 90 to TRADACC.
                            Dim IGSTCOL As Double = Val(GetValue(structY.Con, "SELECT SUM(TICLAIM) FROM GGOODDET WHERE Flag = " & BILL_IN & " AND SLINK = " & structY.Dr("SRNO") & " AND ITCVAL = 4", False)), SGSTCOL As Double = Val(GetValue(structY.Con, "SELECT SUM(TSCLAIM) FROM GGOODDET WHERE Flag = " & BILL_IN & " AND SLINK = " & structY.Dr("SRNO") & " AND ITCVAL = 4", False)), CGSTCOL As Double = Val(GetValue(structY.Con, "SELECT SUM(TCCLAIM) FROM GGOODDET WHERE Flag = " & BILL_IN & " AND SLINK = " & structY.Dr("SRNO") & " AND ITCVAL = 4", False)), CESSCOL As Double = Val(GetValue(structY.Con, "SELECT SUM(TCSCLAIM) FROM GGOODDET WHERE Flag = " & BILL_IN & " AND SLINK = " & structY.Dr("SRNO") & " AND ITCVAL = 4", False))
                            Dim DISCRNDAMT As Double = 0
                            Try
                                Dim AlParty As Integer = 0
                                For i = 1 To 5
                                    ' Unlike the sales loop, only positive additional amounts
                                    ' without a GADDLS party are folded into DISCRNDAMT.
                                    If structY.Dr("AL" & i) > 0 And structY.Dr("ALAmt" & i) > 0 Then
                                        AlParty = GetValue(structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & structY.Dr("AL" & i), True)
                                        If AlParty = 0 Then DISCRNDAMT += structY.Dr("ALAmt" & i)
                                    End If
                                Next
                            Catch
                            End Try
                            DISCRNDAMT += structY.Dr("RNDOFF")
                            Call PostEntToBal(structY.Dr("TRADACC"), DEBIT, ADDITION, structY.Dr("AMTAFTDISC") + DISCRNDAMT + (IGSTCOL + SGSTCOL + CGSTCOL + CESSCOL))
                            If structY.Dr("BTYPE") = 2 Then
                                Call PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, structY.Dr("IGST") - IGSTCOL)
                            Else
                                Call PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, structY.Dr("SGST") - SGSTCOL)
                                Call PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, structY.Dr("CGST") - CGSTCOL)
                            End If
                            Call PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, structY.Dr("CESS") - CESSCOL)
                            ' The party is credited the full AMOUNT, while the debits are split
                            ' between TRADACC and the input tax accounts.
                            Call PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("AMOUNT"))
                            ' The party stays as ledger credit for the tax rows below; only the
                            ' debit account and amount change. A row is skipped when the tax left
                            ' after deductions is not positive.
                            LARRY(LCRACC) = structY.Dr("PARTY") : LARRY(LDBACC) = structY.Dr("TRADACC") : LARRY(LAMNT) = structY.Dr("AMTAFTDISC") + DISCRNDAMT + (IGSTCOL + SGSTCOL + CGSTCOL + CESSCOL)
                            Call PostToLedg(LARRY, False, L_GPURCHASE)
                            If structY.Dr("BTYPE") = 2 Then
                                If structY.Dr("IGST") - IGSTCOL > 0 Then
                                    LARRY(LDBACC) = INPUTIGSTAC : LARRY(LAMNT) = structY.Dr("IGST") - IGSTCOL
                                    Call PostToLedg(LARRY, False, L_GPURCHASE)
                                End If
                            Else
                                If structY.Dr("SGST") - SGSTCOL > 0 Then
                                    LARRY(LDBACC) = INPUTSGSTAC : LARRY(LAMNT) = structY.Dr("SGST") - SGSTCOL
                                    Call PostToLedg(LARRY, False, L_GPURCHASE)
                                End If
                                If structY.Dr("CGST") - CGSTCOL > 0 Then
                                    LARRY(LDBACC) = INPUTCGSTAC : LARRY(LAMNT) = structY.Dr("CGST") - CGSTCOL
                                    Call PostToLedg(LARRY, False, L_GPURCHASE)
                                End If
                            End If
                            If structY.Dr("CESS") - CESSCOL > 0 Then
                                LARRY(LDBACC) = INPUTCESSAC : LARRY(LAMNT) = structY.Dr("CESS") - CESSCOL
                                Call PostToLedg(LARRY, False, L_GPURCHASE)
                            End If
                            ' Additional charges with a GADDLS party: a positive amount debits
                            ' that party, with the invoice party as ledger credit. A negative
                            ' amount credits it by the absolute value, with the ledger sides
                            ' swapped.
                            Try
                                Dim LADDLACC As Integer = 0, LADDLAMT As Double = 0
                                For i = 1 To 5
                                    If structY.Dr("AL" & i) > 0 Then
                                        LADDLACC = GetValue(structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & structY.Dr("AL" & i), True)
                                        LADDLAMT = structY.Dr("AlAmt" & i)
                                        If LADDLACC > 0 And LADDLAMT <> 0 Then
                                            If LADDLAMT > 0 Then
                                                Call PostEntToBal(LADDLACC, DEBIT, ADDITION, LADDLAMT)
                                                LARRY(LDBACC) = LADDLACC : LARRY(LCRACC) = structY.Dr("Party")
                                            Else
                                                Call PostEntToBal(LADDLACC, CREDIT, ADDITION, Math.Abs(LADDLAMT))
                                                LARRY(LDBACC) = structY.Dr("Party") : LARRY(LCRACC) = LADDLACC
                                            End If
                                            LARRY(LAMNT) = Math.Abs(LADDLAMT)
                                            Call PostToLedg(LARRY, False, L_GPURCHASE)
                                        End If
                                    End If
                                Next
                            Catch
                            End Try
                        End If
                    End If
                End If
                Try
                    ' Unless GNOTCASHICLR is "Y", an invoice whose CLINK points to an existing
                    ' CBOOK row is marked fully cleared. This happens only when no IPAID row with
                    ' GFLAG 'Y' and BOPT 2 already references that CBOOK row. IPAID FLAG is 2 for
                    ' sales and 1 for purchases. The existence check keeps repeated runs from
                    ' adding duplicate IPAID rows.
                    If GSetupArr(GNOTCASHICLR) <> "Y" Then
                        Dim LBANKID As Integer = structY.Dr("CLINK"), LIPDETID As Integer, LBNKACC As Integer
                        If LBANKID > 0 Then
                            If GetValue(structY.Con, "SELECT SRNO FROM CBOOK WHERE SRNO = " & LBANKID, False) > 0 Then
                                If GetValue(structY.Con, "SELECT SRNO FROM IPAID WHERE GFLAG = 'Y' AND FLAG = " & IIf(Flag = False, 2, 1) & " AND BOPT = 2 AND [BLINK] = " & LBANKID, True) = 0 Then
                                    LBNKACC = GetValue(structY.Con, "SELECT BANK FROM CBOOK WHERE SRNO = " & LBANKID, True)
                                    ' Sets STATUS 3 and STATUSSTR 'F', with the cleared amount
                                    ' equal to AMOUNT and nothing pending.
                                    Call DBQuery(structY.Con, "UPDATE [G" & IIf(Flag, "PURCH", "SALE") & "] SET [STATUS] = 3,[CLRAMT] = " & structY.Dr("AMOUNT") & ", [PENDAMT] = 0,[STATUSSTR]='F' WHERE [SRNO] = " & structY.Dr("SRNO"), False, True, "")
                                    LIPDETID = GetNextId(structY.Con, "IPAID", -1)
                                    ' The IPAID row is inserted with its key and link columns,
                                    ' then updated with the party name, fixed type texts, date and
                                    ' amount. It is booked against the bank taken from the CBOOK
                                    ' row.
                                    Call DBQuery(structY.Con, "INSERT INTO IPAID (SRNO,FLAG,SLINK,BOPT,BOPTID,BLINK,GFLAG) VALUES (" & LIPDETID & "," & IIf(Flag = False, 2, 1) & "," & structY.Dr("SRNO") & ",2," & LBNKACC & "," & LBANKID & ",'Y')", False, False, " SRNO = " & LIPDETID)
                                    Call DBQuery(structY.Con, "UPDATE IPAID SET [PARTYNM] = '" & Replace(structY.Dr("CPARTYNM").ToString, "'", "''") & "',[PARTYPTY] = 'Customer',[TYPESTR] = 'Invioce Amount',[TYPE] = 1,[DATE] = '" & structY.Dr("DATE").ToString & "', AMOUNT=" & structY.Dr("AMOUNT") & ",[REMARK] = ''" & " WHERE [SRNO] = " & LIPDETID, False, True, "")
                                End If
                            End If
                        End If
                    End If
                Catch
                End Try
                ' Counts only invoices that reached the end of the loop body. An exception outside
                ' the inner Try blocks goes to the outer Catch, and the remaining rows are not
                ' processed.
                LVal += 1
            End While
            ' Releases the command and reader once every row has been read.
            Call DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch
            ' Any escaping error is shown with its description and stops the run. Postings already
            ' made for earlier invoices are kept.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
        ' True is returned whether or not an error occurred, so only LVal tells the caller how far
        ' processing got.
        Return True
    End Function
End Class
End Namespace
