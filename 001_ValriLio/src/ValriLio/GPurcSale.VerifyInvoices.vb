' Checks the GST invoices listed in the DGrdLst grid against their database records and marks any
' problems in the grid. For each selected row, the row's SRNO loads its header from the table
' named by PSTbName through the shared structY command and reader. Its goods lines then come from
' GGOODDET. The sums are compared with header totals, ITC claims, nil/exempt values, state and
' format rules, GSTIN length, PIN, number, date, party and place of supply. Each failed check
' turns a cell red and writes a "Y - ..." message into DgErr, and per-category counters feed the
' closing summary message.
Imports mySWTOOL.melraRel
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.VisualBasic.ApplicationServices
Imports myGTOOL
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits Form

    ''' <summary>
    ''' A single handler does two jobs, chosen by the button caption. If the caption is "Show All
    ''' Invoice", it restores the full list. Otherwise it verifies each marked row, or every row
    ''' when rdAllV is checked. With DirectFillFlag set, rows that pass are removed from the grid;
    ''' without it, they are hidden.
    ''' </summary>
    Private Sub btnVerify_Click(sender As Object, e As EventArgs) Handles btnVerify.Click
        Try
            ' i is the grid row under test, j is reused as a loop counter for row restoring and
            ' allocation slots, and k counts rows whose DgErr cell ended up non-empty.
            Dim i, j, k As Integer
            i = 0
            j = 0
            k = 0

            ' These hold sums for the invoice currently being checked. They are reset for each
            ' header row read, so values never carry over from one invoice to the next.
            Dim CGST, SGST, IGST, CESS, GTOTAL As Double
            ' Despite the names, PGSTNO holds the invoice format taken from EXFORMAT (for example
            ' "B2B" or "B2C"), while PGSTNO1 holds the party GSTIN that is checked against that
            ' format.
            Dim PGSTNO As String = ""
            Dim InvcType As Integer
            Dim myCmd As OleDbCommand
            Dim myRd As OleDbDataReader
            Dim PartyPIN As String
            Dim PGSTNO1 As String = ""


            ' The progress bar is sized to one step per grid row and shown only when rows are
            ' hidden rather than removed.
            If Not DirectFillFlag Then
                PrgBar.ProgressBar1.Maximum = DGrdLst.RowCount
                PrgBar.ProgressBar1.Value = 0
                PrgBar.ProgressBar1.Step = 1
                PrgBar.ShowPrgsForm("")
            End If


            ' The second click after an all-rows verification lands here. It undoes the filtering
            ' and exits without running any checks.
            If btnVerify.Text = "Show All Invoice" Then
                btnVerify.Text = "Verify Invoice"
                If DirectFillFlag Then
                    ' The direct-fill path removes passing rows from the grid, so the full list
                    ' has to be rebuilt by refilling the grid rather than by unhiding rows.
                    FillGrid(-1)
                Else
                    ' In the other path, filtered rows were only hidden, so making every row
                    ' visible again restores the list.
                    For j = 0 To DGrdLst.RowCount - 1
                        DGrdLst.Rows.Item(j).Visible = True
                        PrgBar.ShowProgress()
                    Next
                    PrgBar.Close()
                End If
                Exit Sub
            End If


            ' The caption switches only for an all-rows verification. A verification of marked
            ' rows leaves the caption as it is, so the next click verifies again.
            If rdAllV.Checked Then btnVerify.Text = "Show All Invoice"

            ' Each counter tallies individual failures of one kind across all invoices, so one
            ' invoice can add to several counters. Only the non-zero counters appear in the final
            ' message.
            Dim TRD_AmtF, PLA_AmtF, Pin_AmtF, Pin_AmtS, RCnt, RCnt1, Bil_AmtF, Dat_AmtF As Integer
            ' Slots 1 to 4 are used and slot 0 stays unused. For purchases they hold the ITC IGST,
            ' SGST, CGST and cess sums; for sales, slots 1 to 3 hold the nil-rated, exempt and
            ' non-GST sums.
            Dim TotAlotVal(4) As Double
            TRD_AmtF = 0 : Pin_AmtF = 0 : Pin_AmtS = 0 : RCnt = 0 : RCnt1 = 0 : Bil_AmtF = 0 : Dat_AmtF = 0
            PLA_AmtF = 0

            Dim Sale_Goods, Sale_Tax_Other As Double
            ' This branch uses a While loop with a hand-advanced index because rows can be removed
            ' during the loop. Removing the row at i shifts the next row into position i.
            If DirectFillFlag Then
                While Not i > DGrdLst.RowCount - 1

                    ' A row is checked when all-rows mode is on or its DgMARK check box is ticked.
                    ' Clearing DgErr first means the message column shows only what this run
                    ' finds.
                    If rdAllV.Checked Or DGrdLst.Item(DgMARK.Name, i).Value = True Then
                        DGrdLst.Item(DgErr.Name, i).Value = ""
                        ' ReDim gives a fresh zeroed array, so ITC or nil/exempt sums from the
                        ' previous invoice cannot leak into this comparison.
                        ReDim TotAlotVal(4)
                        GTOTAL = 0
                        ' The header is fetched by the SRNO shown in the grid, with the table name
                        ' and key concatenated into the SQL text. The reader is held in structY,
                        ' shared with the rest of the form, and is closed by the DisposeCmd call
                        ' after the loop.
                        structY.Cmd = New OleDbCommand("SELECT * FROM " & PSTbName & " WHERE SRNO = " & DGrdLst.Item(DgSRNO.Name, i).Value, structY.Con)
                        structY.Dr = structY.Cmd.ExecuteReader

                        While structY.Dr.Read
                            Sale_Goods = 0 : Sale_Tax_Other = 0
                            GTOTAL = 0 : CESS = 0 : CGST = 0 : SGST = 0 : IGST = 0

                            ' The inner Try covers type lookup, goods summing and allocation
                            ' adding. If one of them fails, a message box is shown and the later
                            ' checks still run on whatever was summed so far.
                            Try
                                PGSTNO1 = structY.Dr("PGSTNO").ToString.Trim
                                ' For debit and credit notes, the header's INVCTYPE column is used
                                ' as the SRNO of a linked record. INVCTYPESTR "S" selects the
                                ' linked sale; otherwise the link is to an expenditure ("E") or a
                                ' purchase. The invoice type and format are read from that linked
                                ' record, and GFlag is set to choose which goods lines are read.
                                If OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE Then
                                    If structY.Dr("INVCTYPESTR") = "S" Then
                                        GFlag = RET_SALE
                                        InvcType = GetValue(structY.Con, "SELECT INVCTYPE FROM GSALE WHERE SRNO = " & structY.Dr("INVCTYPE"), True)
                                        PGSTNO = GetValue(structY.Con, "SELECT EXFORMAT FROM GSALE WHERE SRNO = " & structY.Dr("INVCTYPE"), True)
                                    Else
                                        GFlag = RET_PURC
                                        If structY.Dr("INVCTYPESTR") = "E" Then ' If Expenditure
                                            ' A linked expenditure always counts as type 1. Its
                                            ' format is "B2BUR" when a GXPENDITURE row with this
                                            ' SRNO has a non-empty PGSTNO or CGSTNO, so the lookup
                                            ' returns a positive SRNO; otherwise it is "B2B".
                                            InvcType = 1
                                            ' B2BUR
                                            PGSTNO = IIf(GetValue(structY.Con, "SELECT SRNO FROM GXPENDITURE WHERE (PGSTNO<>'' OR CGSTNO<>'') AND SRNO = " & structY.Dr("INVCTYPE"), True) > 0, "B2BUR", "B2B")
                                        Else ' If Purchase Or Sale_Ret Or Purchase_Ret
                                            InvcType = GetValue(structY.Con, "SELECT INVCTYPE FROM GPURCH WHERE SRNO = " & structY.Dr("INVCTYPE"), True)
                                            PGSTNO = GetValue(structY.Con, "SELECT EXFORMAT FROM GPURCH WHERE SRNO = " & structY.Dr("INVCTYPE"), True)
                                        End If
                                    End If
                                Else
                                    ' GDEBCRED_MISMATCH flag
                                    If structY.Dr("CLINK") > 0 Then PGSTNO1 = structY.Dr("CGSTNO").ToString.Trim
                                    ' For sales and purchases, the header's own INVCTYPE and
                                    ' EXFORMAT are used, and GFlag keeps the value it already had.
                                    ' Just above, a positive CLINK switches the GSTIN under test
                                    ' to CGSTNO.
                                    InvcType = structY.Dr("INVCTYPE").ToString.Trim
                                    PGSTNO = structY.Dr("EXFORMAT").ToString.Trim
                                End If
                                ' The goods lines belong to this header through SLINK = header
                                ' SRNO, filtered by FLAG = GFlag. They are read with a second
                                ' reader while the header reader is still open on the same
                                ' connection.
                                myCmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & GFlag & " AND SLINK = " & structY.Dr("SRNO"), structY.Con)
                                myRd = myCmd.ExecuteReader

                                While myRd.Read
                                    ' If any field fails to read or add, the rest of that line's
                                    ' additions are skipped without a message. Amounts already
                                    ' added from that line stay in the sums.
                                    Try
                                        ' The three sums rebuild the header's money columns. For
                                        ' example, a line with GROSSWOTAX 900, DISCAMT 80 and
                                        ' IDISCAMT 20 adds 1000 to GTOTAL, 100 to Sale_Goods and
                                        ' 900 to Sale_Tax_Other, which are compared later with
                                        ' GROSSAMT, DISCAMT and AMTAFTDISC.
                                        GTOTAL += myRd("GROSSWOTAX") + myRd("DISCAMT") + myRd("IDISCAMT")
                                        Sale_Goods += myRd("DISCAMT") + myRd("IDISCAMT")
                                        Sale_Tax_Other += myRd("GROSSWOTAX")
                                        CGST += myRd("CGST")
                                        SGST += myRd("SGST")
                                        IGST += myRd("IGST")
                                        CESS += myRd("CESS")


                                        ' ITC is summed only for purchases not marked TOURFLG "Y",
                                        ' and only from lines whose ITCVAL is 1 to 4. Lines with
                                        ' any other ITCVAL add tax to the invoice totals but
                                        ' nothing to the claim totals.
                                        If OptionFlag = OPTPURCHASE And structY.Dr("TOURFLG").ToString <> "Y" Then
                                            If myRd("ITCVAL") = 1 Or myRd("ITCVAL") = 2 Or myRd("ITCVAL") = 3 Or myRd("ITCVAL") = 4 Then
                                                TotAlotVal(1) += myRd("IGST")
                                                TotAlotVal(2) += myRd("SGST")
                                                TotAlotVal(3) += myRd("CGST")
                                                TotAlotVal(4) += myRd("CESS")
                                                ' ACESS is added to the cess slot when the column
                                                ' can be read. If reading it fails, the error is
                                                ' ignored and the slot keeps the CESS value alone.
                                                Try
                                                    TotAlotVal(4) += myRd("ACESS")
                                                Catch
                                                End Try
                                            End If
                                        ElseIf OptionFlag = OPTSALES Then
                                            ' For sales, the per-line nil-rated, exempt and
                                            ' non-GST values are summed so they can be compared
                                            ' with the header's totals of the same names.
                                            TotAlotVal(1) += myRd("TNILRT")
                                            TotAlotVal(2) += myRd("TEXEMP")
                                            TotAlotVal(3) += myRd("TNONGST")
                                        End If
                                    Catch Ex As Exception
                                    End Try
                                End While
                                ' The goods reader and command are released before the allocation
                                ' loop reads more header columns.
                                DisposeCmd(myCmd, myRd, Nothing)

                                ' AlotVal_ItcVal_Mismatch flag
                                Try
                                    ' The header has five allocation slots. A slot with a non-zero
                                    ' AlAmt and a positive ALGRT adds its IGST, CGST and SGST to
                                    ' the running tax totals, so header tax is compared with goods
                                    ' tax plus allocations. Cess is not taken from the slots. If a
                                    ' slot column is missing, the loop stops there and the error
                                    ' is ignored.
                                    For j = 1 To 5
                                        If structY.Dr("AlAmt" & j) <> 0 And structY.Dr("ALGRT" & j) > 0 Then
                                            IGST += structY.Dr("ALIGST" & j)
                                            CGST += structY.Dr("ALCGST" & j)
                                            SGST += structY.Dr("ALSGST" & j)
                                        End If
                                    Next
                                Catch
                                End Try
                            Catch Ex As Exception
                                ' Err.Description shows the text of the error just caught.
                                ' Checking then continues for this invoice.
                                MsgBox(Err.Description)
                            End Try
                            ' AMOUNT_MISMATCH flag
                            Try
                                ' The amount comparison runs only when EntType is 1 or GOODSYN is
                                ' zero or blank, since Val of an empty string is 0.
                                If EntType = 1 Or Val(structY.Dr("GOODSYN").ToString) = 0 Then
                                    ' All seven header values must equal the goods sums rounded to
                                    ' two places. For example, a GTOTAL of 1000.004 rounds to
                                    ' 1000.00, so it passes only if GROSSAMT is exactly 1000.
                                    If structY.Dr("GROSSAMT") = Math.Round(GTOTAL, 2) And structY.Dr("DISCAMT") = Math.Round(Sale_Goods, 2) And structY.Dr("AMTAFTDISC") = Math.Round(Sale_Tax_Other, 2) And structY.Dr("CGST") = Math.Round(CGST, 2) And structY.Dr("SGST") = Math.Round(SGST, 2) And structY.Dr("IGST") = Math.Round(IGST, 2) And structY.Dr("CESS") = Math.Round(CESS, 2) Then
                                        DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.White
                                    Else
                                        DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.Red
                                        ' Each failing check overwrites DgErr, so the column keeps
                                        ' only the last failure's message. The filtering step
                                        ' later needs only the leading "Y".
                                        DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - GOODS AMOUNT MISMATCH"
                                    End If
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try

                            ' BTYPE_CSTATE_Mismatch flag
                            Try
                                ' For purchases, the inter/intra choice is judged against the
                                ' party master's state (PState, read through structC). For the
                                ' other options, it is judged against the company's own state in
                                ' CompArr(CSTATE).
                                If OptionFlag = OPTPURCHASE Then ' Purchase & Purchase_Order
                                    ' IntraState GSTIN_mismatch flag
                                    Dim PState As String = GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)

                                    ' Types 8 and 10 may not use BTYPE 1. The tax-value check
                                    ' below treats BTYPE 1 as the CGST/SGST type and BTYPE 2 as
                                    ' the IGST type.
                                    If InvcType = 8 Or InvcType = 10 Then ' BLANK_INVC flag
                                        If structY.Dr("BTYPE") = 1 Then
                                            DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                            DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INTER/INTRA SELECTION WRONG"
                                        End If
                                    ElseIf (InvcType = 3 Or InvcType = 4) And structY.Dr("BTYPE") = 1 Or (structY.Dr("BTYPE") = 1 And PState <> structY.Dr("PSTATE")) Or (structY.Dr("BTYPE") = 2 And PState = structY.Dr("PSTATE")) Then
                                        DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                        DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INTER/INTRA SELECTION WRONG"
                                    End If

                                    ' Comparing of ITC Values with Party Ledger
                                    If structY.Dr("TOURFLG").ToString <> "Y" Then
                                        ' Each rounded ITC sum must match the header claim column:
                                        ' IGST against TICLAIM, SGST against TSCLAIM, CGST against
                                        ' TCCLAIM, and cess against TCSCLAIM. The White branch
                                        ' replaces any red the amount check gave the same cell.
                                        If Math.Round(TotAlotVal(1), 2) <> structY.Dr("TICLAIM") Or Math.Round(TotAlotVal(2), 2) <> structY.Dr("TSCLAIM") Or Math.Round(TotAlotVal(3), 2) <> structY.Dr("TCCLAIM") Or Math.Round(TotAlotVal(4), 2) <> structY.Dr("TCSCLAIM") Then
                                            DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.Red
                                            DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - ITC MISMATCH"
                                        Else
                                            DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.White
                                        End If
                                    End If
                                Else ' Sale & Sale_Ret & Purchase_Ret
                                    ' Only type 8 is restricted to non-1 BTYPE here. Type 10 falls
                                    ' through to the state test below.
                                    If InvcType = 8 Then
                                        If structY.Dr("BTYPE") = 1 Then
                                            DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                            DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INTER/INTRA SELECTION WRONG"
                                        End If
                                    ElseIf (InvcType = 3 Or InvcType = 4) And structY.Dr("BTYPE") = 1 Or (structY.Dr("BTYPE") = 1 And CompArr(CSTATE) <> structY.Dr("PSTATE")) Or (structY.Dr("BTYPE") = 2 And CompArr(CSTATE) = structY.Dr("PSTATE")) And Not InvcType = 3 And Not InvcType = 4 Then
                                        DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                        DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INTER/INTRA SELECTION WRONG"
                                    End If
                                    ' This comparison runs for every non-purchase option. For
                                    ' debit and credit notes no slot is summed, so the header's
                                    ' TNILRT, TEXEMP and TNONGST must all be zero to pass.
                                    If Math.Round(TotAlotVal(1), 2) <> structY.Dr("TNILRT") Or Math.Round(TotAlotVal(2), 2) <> structY.Dr("TEXEMP") Or Math.Round(TotAlotVal(3), 2) <> structY.Dr("TNONGST") Then
                                        DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.Red
                                        DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - NIL/EXEMPT/NONGST VALUE MISMATCH"
                                    Else
                                        DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.White
                                    End If
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try

                            ' GSTIN_LENGTH_MISMATCH flag
                            Try
                                ' A blank GSTIN is accepted here. Whether a blank one suits the
                                ' format is judged by the format check further down.
                                If PGSTNO1 <> "" And Not PGSTNO1.Length = 15 Then
                                    DGrdLst.Item(DgPGSTNo.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - GSTIN WRONG (15 CHARACTER LENGTH)"
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try

                            ' PIN_S_OR_999999_Mismatch flag
                            Try
                                ' Only types 1, 4 and 8 are checked. A 999999 PIN on either the
                                ' party master or the header's SPIN is flagged, and the message
                                ' names the format in force.
                                If InvcType = 1 Or InvcType = 4 Or InvcType = 8 Then
                                    PartyPIN = GetValue(structC.Con, "SELECT PIN FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)
                                    ' The PIN lookup uses structC's connection and does not touch
                                    ' the header reader on structY.
                                    If PartyPIN = "999999" Or structY.Dr("SPIN").ToString.Trim = "999999" Then
                                        DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.Red
                                        DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - PIN '999999' NOT ALLOWED IN '" & PGSTNO & "'"
                                    End If
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try

                            ' WRONG_PGSTNO_s_WITH_TAX_VALUE flag
                            Try
                                ' The format must agree with the GSTIN and the tax. B2B needs a
                                ' GSTIN, B2C and B2BUR must have none, and "Without Payment" or
                                ' "WOPAY" must carry zero total tax.
                                If (PGSTNO = "B2B" And PGSTNO1 = "") Or ((PGSTNO = "B2C" Or PGSTNO = "B2BUR") And PGSTNO1 <> "") Or ((PGSTNO = "Without Payment" Or PGSTNO = "WOPAY") And (CGST + SGST + IGST + CESS > 0)) Then
                                    DGrdLst.Item(DgEXFORMAT.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - WRONG INVOICE FORMAT AS PER GSTIN"
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try

                            ' These field checks share one Try, so an error in one of them skips
                            ' those that follow for this invoice. Each failure also adds to its
                            ' category counter.
                            Try
                                If structY.Dr("BILL").ToString.Trim = "" Then
                                    DGrdLst.Item(DgBILL.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INVALID INVOICE NUMBER"
                                    Bil_AmtF += 1
                                End If
                                ' Fin_Year
                                If structY.Dr("DATE").ToString.Trim = "" Then
                                    DGrdLst.Item(DDgDATE.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INVALID INVOICE DATE"
                                    Dat_AmtF += 1
                                ElseIf IsValidDate(SetDateInShowFormat(structY.Dr("DATE").ToString), "01/04/" & CurrYear, "31/03/" & CurrYear + 1) = False Then
                                    DGrdLst.Item(DDgDATE.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INVOICE DATE OUT OF FINANCIAL YEAR"
                                    Dat_AmtF += 1
                                Else
                                    DGrdLst.Item(DDgDATE.Name, i).Style.BackColor = Color.White
                                End If
                                ' A zero PARTY key or an empty PARTYNM counts as missing, and
                                ' TRD_AmtF feeds the "Party Name" line of the summary.
                                If structY.Dr("PARTY") = 0 Or structY.Dr("PARTYNM") = "" Then
                                    DGrdLst.Item(DgPARTYNM.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - PARTY NAME NOT AVAILABLE"
                                    TRD_AmtF += 1
                                End If
                                ' A zero BTYPE or a blank BTYPESTR means the inter/intra choice
                                ' was never made. This shares Pin_AmtF with the tax-by-type check
                                ' below.
                                If structY.Dr("BTYPE") = 0 Or structY.Dr("BTYPESTR").ToString.Trim = "" Then
                                    DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INTRA/INTER SELECTION PENDING"
                                    Pin_AmtF += 1
                                End If
                                ' Type 1 invoices need a place of supply in PSTATE.
                                If InvcType = 1 And structY.Dr("PSTATE").ToString.Trim = "" Then
                                    DGrdLst.Item(DgPState.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - SELECT PLACE OF SUPPLY"
                                    PLA_AmtF += 1
                                End If
                                ' B2BUR
                                If (InvcType = 0 Or InvcType = 2) And (CGST + SGST + IGST + CESS) > 0 Then
                                    ' Types 0 and 2 are treated as bills of supply, so any tax
                                    ' total above zero is flagged and counted in Pin_AmtS.
                                    DGrdLst.Item(DgINVCTYPESTR.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - BILL OF SUPPLY (TAX VALUE MUST BE ZERO)"
                                    Pin_AmtS += 1
                                End If
                                ' The tax must match the chosen type. For example, BTYPE 1 with
                                ' IGST 18 fails, and so does BTYPE 2 with CGST 9 and SGST 9.
                                If (structY.Dr("BTYPE") = 1 And IGST > 0) Or (structY.Dr("BTYPE") = 2 And (CGST + SGST) > 0) Then
                                    DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INVALID TAX VALUE AS PER INTER/INTRA"
                                    Pin_AmtF += 1
                                End If
                                ' An empty format means no B2B/B2C choice was made. It is counted
                                ' with the invoice-number problems in Bil_AmtF.
                                If PGSTNO.Trim = "" Then
                                    DGrdLst.Item(DgEXFORMAT.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - SELECT FORMAT B2B/B2C ..."
                                    Bil_AmtF += 1
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try
                        End While
                        ' The header query normally returns one row. Releasing it here frees
                        ' structY for the next grid row.
                        DisposeCmd(structY.Cmd, structY.Dr, Nothing)

                        PrgBar.ShowProgress()
                        DisableCtrl()

                        Try
                            ' GTOTAL comes from the header row read. Zero means its goods lines summed to
                            ' nothing, or that no header row was found.
                            If GTOTAL = 0 Then
                                ' The goods-entry test runs after the header loop, so it also
                                ' catches an SRNO with no header row at all.
                                DGrdLst.Item(DgBILL.Name, i).Style.BackColor = Color.Red
                                DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - GOODS ENTRY IS NOT AVAILABLE"
                            End If
                        Catch Ex As Exception
                            MsgBox(Err.Description)
                        End Try

                        Try
                            ' A row with a message counts toward k. In all-rows mode it is kept,
                            ' and i moves to the next row, when the message starts with "Y";
                            ' otherwise it is removed. A row with no message, or one whose value
                            ' cannot be read, is removed.
                            If DGrdLst.Item(DgErr.Name, i).Value.ToString.Length > 0 Then
                                If rdAllV.Checked Then
                                    ' Removing the row at i makes the following row the new row i,
                                    ' so i is advanced only when a row stays.
                                    If DGrdLst.Item(DgErr.Name, i).Value.ToString.Substring(0, 1) = "Y" Then i += 1 Else DGrdLst.Rows.RemoveAt(i)
                                End If
                                k += 1
                            Else
                                DGrdLst.Rows.RemoveAt(i)
                            End If
                        Catch
                            DGrdLst.Rows.RemoveAt(i)
                        End Try
                    End If
                End While
                ' The bar closes once every row has been checked or removed.
                PrgBar.Close()
            Else
                ' The For loop is safe here because rows are only hidden, so indexes never shift.
                ' The checks below repeat the direct-fill branch's checks, with the same order,
                ' counters and messages.
                For i = 0 To DGrdLst.RowCount - 1
                    If rdAllV.Checked Or DGrdLst.Item(DgMARK.Name, i).Value = True Then
                        DGrdLst.Item(DgErr.Name, i).Value = ""
                        ' The array and goods total are reset for each checked row, as in the
                        ' other branch.
                        ReDim TotAlotVal(4)
                        GTOTAL = 0
                        ' The same header query and shared structY reader are used, keyed by this
                        ' row's SRNO.
                        structY.Cmd = New OleDbCommand("SELECT * FROM " & PSTbName & " WHERE SRNO = " & DGrdLst.Item(DgSRNO.Name, i).Value, structY.Con)
                        structY.Dr = structY.Cmd.ExecuteReader

                        While structY.Dr.Read
                            Sale_Goods = 0 : Sale_Tax_Other = 0
                            GTOTAL = 0 : CESS = 0 : CGST = 0 : SGST = 0 : IGST = 0

                            Try
                                PGSTNO1 = structY.Dr("PGSTNO").ToString.Trim
                                ' The debit/credit-note lookup matches the other branch, reading
                                ' type and format from the linked sale, expenditure or purchase.
                                If OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE Then
                                    If structY.Dr("INVCTYPESTR") = "S" Then
                                        GFlag = RET_SALE
                                        InvcType = GetValue(structY.Con, "SELECT INVCTYPE FROM GSALE WHERE SRNO = " & structY.Dr("INVCTYPE"), True)
                                        PGSTNO = GetValue(structY.Con, "SELECT EXFORMAT FROM GSALE WHERE SRNO = " & structY.Dr("INVCTYPE"), True)
                                    Else
                                        GFlag = RET_PURC
                                        If structY.Dr("INVCTYPESTR") = "E" Then
                                            InvcType = 1
                                            ' B2BUR
                                            PGSTNO = IIf(GetValue(structY.Con, "SELECT SRNO FROM GXPENDITURE WHERE (PGSTNO<>'' OR CGSTNO<>'') AND SRNO = " & structY.Dr("INVCTYPE"), True) > 0, "B2BUR", "B2B")
                                        Else
                                            InvcType = GetValue(structY.Con, "SELECT INVCTYPE FROM GPURCH WHERE SRNO = " & structY.Dr("INVCTYPE"), True)
                                            PGSTNO = GetValue(structY.Con, "SELECT EXFORMAT FROM GPURCH WHERE SRNO = " & structY.Dr("INVCTYPE"), True)
                                        End If
                                    End If
                                Else
                                    ' GDEBCRED_MISMATCH flag
                                    If structY.Dr("CLINK") > 0 Then PGSTNO1 = structY.Dr("CGSTNO").ToString.Trim
                                    InvcType = structY.Dr("INVCTYPE").ToString.Trim
                                    PGSTNO = structY.Dr("EXFORMAT").ToString.Trim
                                End If
                                ' Goods lines are again selected by GFlag and the header SRNO, and
                                ' summed into the same totals.
                                myCmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & GFlag & " AND SLINK = " & structY.Dr("SRNO"), structY.Con)
                                myRd = myCmd.ExecuteReader
                                While myRd.Read
                                    Try

                                        GTOTAL += myRd("GROSSWOTAX") + myRd("DISCAMT") + myRd("IDISCAMT")
                                        Sale_Goods += myRd("DISCAMT") + myRd("IDISCAMT")
                                        Sale_Tax_Other += myRd("GROSSWOTAX")
                                        CGST += myRd("CGST")
                                        SGST += myRd("SGST")
                                        IGST += myRd("IGST")
                                        CESS += myRd("CESS")

                                        If OptionFlag = OPTPURCHASE And structY.Dr("TOURFLG").ToString <> "Y" Then
                                            If myRd("ITCVAL") = 1 Or myRd("ITCVAL") = 2 Or myRd("ITCVAL") = 3 Or myRd("ITCVAL") = 4 Then
                                                TotAlotVal(1) += myRd("IGST")
                                                TotAlotVal(2) += myRd("SGST")
                                                TotAlotVal(3) += myRd("CGST")
                                                TotAlotVal(4) += myRd("CESS")
                                                Try
                                                    TotAlotVal(4) += myRd("ACESS")
                                                Catch
                                                End Try
                                            End If
                                        ElseIf OptionFlag = OPTSALES Then
                                            TotAlotVal(1) += myRd("TNILRT")
                                            TotAlotVal(2) += myRd("TEXEMP")
                                            TotAlotVal(3) += myRd("TNONGST")
                                        End If
                                    Catch Ex As Exception
                                    End Try
                                End While
                                ' The goods reader is closed before the five allocation slots are
                                ' added to the tax totals.
                                DisposeCmd(myCmd, myRd, Nothing)
                                ' AlotVal_ItcVal_Mismatch flag
                                Try
                                    For j = 1 To 5
                                        If structY.Dr("AlAmt" & j) <> 0 And structY.Dr("ALGRT" & j) > 0 Then
                                            IGST += structY.Dr("ALIGST" & j)
                                            CGST += structY.Dr("ALCGST" & j)
                                            SGST += structY.Dr("ALSGST" & j)
                                        End If
                                    Next
                                Catch
                                End Try
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try
                            ' AMOUNT_MISMATCH flag
                            Try
                                ' The amount check runs under the same EntType and GOODSYN gate as
                                ' above.
                                If EntType = 1 Or Val(structY.Dr("GOODSYN").ToString) = 0 Then
                                    If structY.Dr("GROSSAMT") = Math.Round(GTOTAL, 2) And structY.Dr("DISCAMT") = Math.Round(Sale_Goods, 2) And structY.Dr("AMTAFTDISC") = Math.Round(Sale_Tax_Other, 2) And structY.Dr("CGST") = Math.Round(CGST, 2) And structY.Dr("SGST") = Math.Round(SGST, 2) And structY.Dr("IGST") = Math.Round(IGST, 2) And structY.Dr("CESS") = Math.Round(CESS, 2) Then
                                        DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.White
                                    Else
                                        DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.Red
                                        DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - GOODS AMOUNT MISMATCH"
                                    End If
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try

                            ' BTYPE_CSTATE_Mismatch flag
                            Try
                                ' The purchase and non-purchase state rules are the same as in the
                                ' direct-fill branch, with the same operator precedence.
                                If OptionFlag = OPTPURCHASE Then ' Purchase & Purchase_Order
                                    ' IntraState GSTIN_mismatch flag
                                    Dim PState As String = GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)

                                    If InvcType = 8 Or InvcType = 10 Then ' BLANK_INVC flag
                                        If structY.Dr("BTYPE") = 1 Then
                                            DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                            DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INTER/INTRA SELECTION WRONG"
                                        End If
                                    ElseIf (InvcType = 3 Or InvcType = 4) And structY.Dr("BTYPE") = 1 Or (structY.Dr("BTYPE") = 1 And PState <> structY.Dr("PSTATE")) Or (structY.Dr("BTYPE") = 2 And PState = structY.Dr("PSTATE")) Then
                                        DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                        DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INTER/INTRA SELECTION WRONG"
                                    End If

                                    ' Comparing of ITC Values with Party Ledger
                                    If structY.Dr("TOURFLG").ToString <> "Y" Then
                                        ' The ITC sums are compared with the four claim columns,
                                        ' and the same cell is recoloured.
                                        If Math.Round(TotAlotVal(1), 2) <> structY.Dr("TICLAIM") Or Math.Round(TotAlotVal(2), 2) <> structY.Dr("TSCLAIM") Or Math.Round(TotAlotVal(3), 2) <> structY.Dr("TCCLAIM") Or Math.Round(TotAlotVal(4), 2) <> structY.Dr("TCSCLAIM") Then
                                            DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.Red
                                            DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - ITC MISMATCH"
                                        Else
                                            DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.White
                                        End If
                                    End If
                                Else ' Sale & Sale_Ret & Purchase_Ret
                                    If InvcType = 8 Then
                                        If structY.Dr("BTYPE") = 1 Then
                                            DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                            DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INTER/INTRA SELECTION WRONG"
                                        End If
                                    ElseIf (InvcType = 3 Or InvcType = 4) And structY.Dr("BTYPE") = 1 Or (structY.Dr("BTYPE") = 1 And CompArr(CSTATE) <> structY.Dr("PSTATE")) Or (structY.Dr("BTYPE") = 2 And CompArr(CSTATE) = structY.Dr("PSTATE")) And Not InvcType = 3 And Not InvcType = 4 Then
                                        DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                        DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INTER/INTRA SELECTION WRONG"
                                    End If
                                    If Math.Round(TotAlotVal(1), 2) <> structY.Dr("TNILRT") Or Math.Round(TotAlotVal(2), 2) <> structY.Dr("TEXEMP") Or Math.Round(TotAlotVal(3), 2) <> structY.Dr("TNONGST") Then
                                        DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.Red
                                        DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - NIL/EXEMPT/NONGST VALUE MISMATCH"
                                    Else
                                        DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.White
                                    End If
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try

                            ' GSTIN_LENGTH_MISMATCH flag
                            Try
                                ' The GSTIN length rule is the same: a non-blank GSTIN must be
                                ' exactly 15 characters.
                                If PGSTNO1 <> "" And Not PGSTNO1.Length = 15 Then
                                    DGrdLst.Item(DgPGSTNo.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - GSTIN WRONG (15 CHARACTER LENGTH)"
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try

                            ' PIN_S_OR_999999_Mismatch flag
                            Try
                                If InvcType = 1 Or InvcType = 4 Or InvcType = 8 Then
                                    PartyPIN = GetValue(structC.Con, "SELECT PIN FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)
                                    If PartyPIN = "999999" Or structY.Dr("SPIN").ToString.Trim = "999999" Then
                                        DGrdLst.Item(DgAMOUNT.Name, i).Style.BackColor = Color.Red
                                        DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - PIN '999999' NOT ALLOWED IN '" & PGSTNO & "'"
                                    End If
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try

                            ' Wrong_Pgstno_s_with_tax_value flag
                            Try
                                ' The same format-against-GSTIN and tax rule applies.
                                If (PGSTNO = "B2B" And PGSTNO1 = "") Or ((PGSTNO = "B2C" Or PGSTNO = "B2BUR") And PGSTNO1 <> "") Or ((PGSTNO = "Without Payment" Or PGSTNO = "WOPAY") And (CGST + SGST + IGST + CESS > 0)) Then
                                    DGrdLst.Item(DgEXFORMAT.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - WRONG INVOICE FORMAT AS PER GSTIN"
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try

                            Try
                                ' The field checks below increment the shared counters, so the
                                ' final summary totals both branches' way of counting.
                                If structY.Dr("BILL").ToString.Trim = "" Then
                                    DGrdLst.Item(DgBILL.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INVALID INVOICE NUMBER"
                                    Bil_AmtF += 1
                                End If
                                ' Fin_Year
                                If structY.Dr("DATE").ToString.Trim = "" Then
                                    DGrdLst.Item(DDgDATE.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INVALID INVOICE DATE"
                                    Dat_AmtF += 1
                                ElseIf IsValidDate(SetDateInShowFormat(structY.Dr("DATE").ToString), "01/04/" & CurrYear, "31/03/" & CurrYear + 1) = False Then
                                    DGrdLst.Item(DDgDATE.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INVOICE DATE OUT OF FINANCIAL YEAR"
                                    Dat_AmtF += 1
                                Else
                                    DGrdLst.Item(DDgDATE.Name, i).Style.BackColor = Color.White
                                End If
                                If structY.Dr("PARTY") = 0 Or structY.Dr("PARTYNM") = "" Then
                                    DGrdLst.Item(DgPARTYNM.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - PARTY NAME NOT AVAILABLE"
                                    TRD_AmtF += 1
                                End If
                                If structY.Dr("BTYPE") = 0 Or structY.Dr("BTYPESTR").ToString.Trim = "" Then
                                    DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INTRA/INTER SELECTION PENDING"
                                    Pin_AmtF += 1
                                End If
                                If InvcType = 1 And structY.Dr("PSTATE").ToString.Trim = "" Then
                                    DGrdLst.Item(DgPState.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - SELECT PLACE OF SUPPLY"
                                    PLA_AmtF += 1
                                End If
                                ' B2BUR
                                If (InvcType = 0 Or InvcType = 2) And (CGST + SGST + IGST + CESS) > 0 Then
                                    DGrdLst.Item(DgINVCTYPESTR.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - BILL OF SUPPLY (TAX VALUE MUST BE ZERO)"
                                    Pin_AmtS += 1
                                End If
                                ' The same inter/intra tax rule applies: no IGST for BTYPE 1, and
                                ' no CGST or SGST for BTYPE 2.
                                If (structY.Dr("BTYPE") = 1 And IGST > 0) Or (structY.Dr("BTYPE") = 2 And (CGST + SGST) > 0) Then
                                    DGrdLst.Item(DgBTYPESTR.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - INVALID TAX VALUE AS PER INTER/INTRA"
                                    Pin_AmtF += 1
                                End If
                                If PGSTNO.Trim = "" Then
                                    DGrdLst.Item(DgEXFORMAT.Name, i).Style.BackColor = Color.Red
                                    DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - SELECT FORMAT B2B/B2C ..."
                                    Bil_AmtF += 1
                                End If
                            Catch Ex As Exception
                                MsgBox(Err.Description)
                            End Try
                        End While
                        ' The header reader is released before the next grid row reuses structY.
                        DisposeCmd(structY.Cmd, structY.Dr, Nothing)

                        PrgBar.ShowProgress()
                        DisableCtrl()

                        Try
                            ' A zero goods total flags the invoice-number cell, as in the other
                            ' branch.
                            If GTOTAL = 0 Then
                                DGrdLst.Item(DgBILL.Name, i).Style.BackColor = Color.Red
                                DGrdLst.Item(DgErr.Name, i).Value = "Y" & " - GOODS ENTRY IS NOT AVAILABLE"
                            End If
                        Catch Ex As Exception
                            MsgBox(Err.Description)
                        End Try

                        Try
                            If DGrdLst.Item(DgErr.Name, i).Value.ToString.Length > 0 Then
                                If rdAllV.Checked Then
                                    ' In all-rows mode a row stays visible only if its message
                                    ' starts with "Y". A passing row, or one whose message cannot
                                    ' be read, is hidden.
                                    DGrdLst.Rows.Item(i).Visible = IIf(DGrdLst.Item(DgErr.Name, i).Value.ToString.Substring(0, 1) = "Y", True, False)
                                End If
                                ' k counts every row with a non-empty message, even when all-rows
                                ' mode is off and the row is left as it was.
                                k += 1
                            Else
                                DGrdLst.Rows.Item(i).Visible = False
                            End If
                        Catch
                            DGrdLst.Rows.Item(i).Visible = False
                        End Try
                    End If
                Next
                ' The progress bar opened at the start is closed after the last row.
                PrgBar.Close()
            End If

            ' The detailed summary appears when k, Pin_AmtF or RCnt is positive. Each IIf adds its
            ' line only when its counter is non-zero, and the message ends by pointing to the red
            ' cells.
            If k > 0 Or Pin_AmtF > 0 Or RCnt > 0 Then

                MsgBox(IIf(k > 0, "'" & k & "' invoices has some problem !", "") & IIf(Pin_AmtF > 0, vbCrLf & "'" & Pin_AmtF & "' records has mismatched with Type (Intrastate/Interstate) !", "") & IIf(RCnt > 0, vbCrLf & "'" & RCnt & "' records have problem in Party GSTNo. !", "") & IIf(TRD_AmtF > 0, vbCrLf & "'" & TRD_AmtF & "' records have problem in Party Name !", "") & IIf(RCnt1 > 0, vbCrLf & "'" & RCnt1 & "' records have problem in Trading A/c !", "") & IIf(Bil_AmtF > 0, vbCrLf & "'" & Bil_AmtF & "' records have problem in Invoice No. !", "") & IIf(Dat_AmtF > 0, vbCrLf & "'" & Dat_AmtF & "' records have problem in Invoice Date !", "") & IIf(Pin_AmtS > 0, vbCrLf & "'" & Pin_AmtS & "' records have problem in Invoice Type !", "") & IIf(PLA_AmtF > 0, vbCrLf & "'" & PLA_AmtF & "' records have problem in Place of supply !", "") & vbCrLf & vbCrLf & "Please check cell with red color", MsgBoxStyle.Information)
            Else : MsgBox("Invoice verification done successfully ...", MsgBoxStyle.Information)
            End If

        Catch Ex As Exception
            ' Any error not caught by an inner Try ends the whole verification with a critical
            ' message box.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
End Namespace
