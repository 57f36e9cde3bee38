' Lists purchase or sale bills in the DGrdLst grid and keeps its buttons in step with it. FillGrid
' runs the list query once and hands each reader row to UpdtDgRow, which copies the record's
' fields into the grid. UpdtDgRow can also run alone after a bill is saved: it either refreshes
' the current row or appends a new one, then fetches that bill by SRNO. DisableCtrl enables or
' disables the action buttons from the row count and permissions, and PSReverseEff subtracts the
' current bill's amount from its two account balances.
Imports Microsoft.Office.Interop
Namespace ValriLio
Partial Public Class PurcSale
    Inherits Form

    ''' <summary>
    ''' Works in two modes. With pDr given, it fills row i from a reader that the caller has already
    ''' moved onto a record, as FillGrid does. With pDr Nothing, it opens its own reader for one
    ''' bill and closes it when done.
    ''' </summary>
    Private Sub UpdtDgRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDb.OleDbDataReader = Nothing)
        Dim Cmd As OleDb.OleDbCommand = Nothing
        Dim PTabID As Integer = PSTabID
        Try
            If IsNothing(pDr) Then
                ' In modify mode the selected row is overwritten. Otherwise a new row is appended
                ' and stamped with PSTabID, so the SRNO lookup below has a key to search on.
                If ModifyFlag = True Then
                    i = DGrdLst.CurrentCell.RowIndex
                Else
                    DGrdLst.Rows.Add(1)
                    i = DGrdLst.RowCount - 1
                    DGrdLst.Item(DgSRNO.Name, i).Value = PTabID
                End If
                ' Adds the SRNO filter to cmdstr. It uses AND when the text already contains WHERE
                ' after its first character, so "SELECT ... WHERE A=1" becomes "SELECT ... WHERE
                ' A=1 AND SRNO = ?".
                If Me.cmdstr.ToUpper.IndexOf("WHERE") > 0 Then
                    Cmd = New OleDb.OleDbCommand(cmdstr & " AND SRNO = ?", Tool.structY.Con)
                Else
                    Cmd = New OleDb.OleDbCommand(cmdstr & " Where SRNO = ?", Tool.structY.Con)
                End If
                ' OleDb matches ? placeholders by position, so only the order of added parameters
                ' matters, not the name "SRNO".
                Cmd.Parameters.AddWithValue("SRNO", DGrdLst.Item(DgSRNO.Name, i).Value)

                pDr = Cmd.ExecuteReader
                ' The result of Read is not checked. The HasRows test below is what skips filling
                ' when no bill matched.
                pDr.Read()
            End If
            If pDr.HasRows Then
                ' A failure on any field here, such as a column the query lacks, silently stops
                ' the rest of this block. The second block below still runs.
                Try
                    DGrdLst.Rows(i).Cells(DgMARK.Name).Value = pDr("MARK")
                    DGrdLst.Rows(i).Cells(DgSRNO.Name).Value = pDr("SRNO")
                    DGrdLst.Rows(i).Cells(DgPARTY.Name).Value = pDr("PARTY")
                    DGrdLst.Rows(i).Cells(DgTRADACC.Name).Value = pDr("TRADACC")
                    DGrdLst.Rows(i).Cells(DgAGENT.Name).Value = pDr("Agent")
                    DGrdLst.Rows(i).Cells(DgStatusStr.Name).Value = pDr("STATUSSTR")
                    DGrdLst.Rows(i).Cells(DgSTATUS.Name).Value = pDr("STATUS")
                    DGrdLst.Rows(i).Cells(DgDELDATE.Name).Value = DtDELDATE.SetDateInShowFormat(pDr("DELDATE"), True)
                    DGrdLst.Rows(i).Cells(DgDISCOUNT.Name).Value = pDr("DISCOUNT")
                    DGrdLst.Rows(i).Cells(DgCLRAMT.Name).Value = pDr("CLRAMT")
                    DGrdLst.Rows(i).Cells(DgINTEREST.Name).Value = pDr("INTEREST")
                    ' The due amount is the total less discount, cleared amount and interest, for
                    ' example 1000 - (50 + 200 + 10) = 740.
                    DGrdLst.Rows(i).Cells(DgDueAmt.Name).Value = pDr("AMOUNT") - (pDr("DISCOUNT") + pDr("CLRAMT") + pDr("INTEREST"))
                    DGrdLst.Rows(i).Cells(DgRMARK1.Name).Value = pDr("RMARK1")
                    DGrdLst.Rows(i).Cells(DgRMARK2.Name).Value = pDr("RMARK2")
                    ' The raw date goes into DgDATE, which FillGrid sorts on. DDgDATE holds the
                    ' display form, and the day name is worked out from that display string.
                    DGrdLst.Rows(i).Cells(DgDATE.Name).Value = pDr("DATE")
                    DGrdLst.Rows(i).Cells(DDgDATE.Name).Value = DtDATE.SetDateInShowFormat(pDr("DATE"), True)
                    DGrdLst.Rows(i).Cells(DgDay.Name).Value = DtDATE.GetDayStr(CType(DGrdLst.Rows(i).Cells(DDgDATE.Name).Value, String))
                    DGrdLst.Rows(i).Cells(DgBILL.Name).Value = pDr("BILL")
                    DGrdLst.Rows(i).Cells(DgTRADENM.Name).Value = pDr("TRADENM")
                    DGrdLst.Rows(i).Cells(DgPARTYNM.Name).Value = pDr("PARTYNM")
                    DGrdLst.Rows(i).Cells(DgPARTYAREA.Name).Value = pDr("PARTYAREA")
                    DGrdLst.Rows(i).Cells(DgPARTYCT.Name).Value = pDr("PARTYCT")
                    DGrdLst.Rows(i).Cells(DgAgentNm.Name).Value = pDr("AGENTNM")
                    ' Terms are the day difference from the bill date to the due date, as computed
                    ' by MyGetDayDiff.
                    DGrdLst.Rows(i).Cells(DgTermsDays.Name).Value = GstTool.MyGetDayDiff(pDr("Date"), pDr("Due"), True)
                    ' A fully cleared bill shows 0 overdue days. Any other status counts days from
                    ' the due date to today.
                    If pDr("STATUS") = FULLYCLR Then
                        DGrdLst.Rows(i).Cells(DgNDueDays.Name).Value = 0
                    Else
                        DGrdLst.Rows(i).Cells(DgNDueDays.Name).Value = _
                        GstTool.MyGetDayDiff(pDr("Due"), Tool.DateTodayStr, True)
                    End If
                    DGrdLst.Rows(i).Cells(DgDUE.Name).Value = DtDue.SetDateInShowFormat(pDr("Due"), True)
                    ' A null cheque date becomes an empty string, so SetDateInShowFormat is only
                    ' given real values.
                    DGrdLst.Rows(i).Cells(DgCHDATE.Name).Value = If(IsDBNull(pDr("ChDate")), "", DtCHDATE.SetDateInShowFormat(CStr(pDr("ChDate")), True))
                    DGrdLst.Rows(i).Cells(DgCHNO.Name).Value = pDr("ChNo")
                    DGrdLst.Rows(i).Cells(DgDELTHRU.Name).Value = pDr("DelThru")
                    DGrdLst.Rows(i).Cells(DgDELREF.Name).Value = pDr("DelRef")
                    DGrdLst.Rows(i).Cells(DgDELDT.Name).Value = pDr("DelDt")
                    DGrdLst.Rows(i).Cells(DgORDDT.Name).Value = DtORDDT.SetDateInShowFormat(pDr("OrdDt"), True)
                    DGrdLst.Rows(i).Cells(DgORDNO.Name).Value = pDr("OrdNo")
                    DGrdLst.Rows(i).Cells(DgTAX.Name).Value = pDr("Tax")
                    DGrdLst.Rows(i).Cells(DgEXCISEP.Name).Value = pDr("ExciseP")
                    DGrdLst.Rows(i).Cells(DgEXCISEA.Name).Value = pDr("ExciseA")
                Catch ex As Exception
                End Try
                ' This block is separate from the one above, so later fields are still attempted
                ' after an earlier failure.
                Try
                    DGrdLst.Rows(i).Cells(DgS1.Name).Value = pDr("S1")
                    DGrdLst.Rows(i).Cells(DgS2.Name).Value = pDr("S2")
                    DGrdLst.Rows(i).Cells(DgS3.Name).Value = pDr("S3")
                    DGrdLst.Rows(i).Cells(DgS4.Name).Value = pDr("S4")
                    DGrdLst.Rows(i).Cells(DgS5.Name).Value = pDr("S5")
                    DGrdLst.Rows(i).Cells(DgS6.Name).Value = pDr("S6")
                    DGrdLst.Rows(i).Cells(DgS7.Name).Value = pDr("S7")
                    DGrdLst.Rows(i).Cells(DgS8.Name).Value = pDr("S8")
                    DGrdLst.Rows(i).Cells(DgLSTP.Name).Value = pDr("LstP")
                    DGrdLst.Rows(i).Cells(DgLSTA.Name).Value = pDr("LstA")
                    DGrdLst.Rows(i).Cells(DgA.Name).Value = pDr("a")
                    DGrdLst.Rows(i).Cells(DgB.Name).Value = pDr("b")
                    DGrdLst.Rows(i).Cells(DgC.Name).Value = pDr("c")
                    DGrdLst.Rows(i).Cells(DgD.Name).Value = pDr("d")
                    DGrdLst.Rows(i).Cells(DgE.Name).Value = pDr("e")
                    DGrdLst.Rows(i).Cells(DgRNDOFF.Name).Value = pDr("Rndoff")
                    DGrdLst.Rows(i).Cells(DgTotAmount.Name).Value = pDr("AMOUNT")
                    DGrdLst.Rows(i).Cells(DgEXCISEV.Name).Value = pDr("ExciseV")
                    DGrdLst.Rows(i).Cells(DgLSTV.Name).Value = pDr("LSTV")
                    DGrdLst.Rows(i).Cells(DgA1.Name).Value = pDr("a1")
                    DGrdLst.Rows(i).Cells(DgB1.Name).Value = pDr("b1")
                    DGrdLst.Rows(i).Cells(DgC1.Name).Value = pDr("c1")
                    DGrdLst.Rows(i).Cells(DgD1.Name).Value = pDr("d1")
                    DGrdLst.Rows(i).Cells(DgE1.Name).Value = pDr("e1")
                    DGrdLst.Rows(i).Cells(DgTAXESTR.Name).Value = pDr("TAXESTR")
                    DGrdLst.Rows(i).Cells(DgTAXES.Name).Value = pDr("Taxes")
                    DGrdLst.Rows(i).Cells(DgDISCV.Name).Value = pDr("DiscV")
                    DGrdLst.Rows(i).Cells(DgDISCP.Name).Value = pDr("DiscP")
                    DGrdLst.Rows(i).Cells(DgDISCA.Name).Value = pDr("DiscA")
                    DGrdLst.Rows(i).Cells(DgEXPP.Name).Value = pDr("ExpP")
                    DGrdLst.Rows(i).Cells(DgAMOUNT.Name).Value = pDr("AMOUNT")
                    DGrdLst.Rows(i).Cells(DgUNDER.Name).Value = pDr("Under")
                    Try
                        ' A Ch_Bill of 1 shows "No" and any other value shows "Yes". If the
                        ' comparison throws, the cell keeps whatever it held before.
                        DGrdLst.Rows(i).Cells(DgCH_BILL.Name).Value = IIf(pDr("Ch_Bill") = 1, "No", "Yes")
                    Catch
                    End Try
                    DGrdLst.Rows(i).Cells(DgGBTYPE.Name).Value = pDr("GBType")
                    DGrdLst.Rows(i).Cells(DgBTYPE.Name).Value = pDr("BType")
                    DGrdLst.Rows(i).Cells(DgBTYPESTR.Name).Value = pDr("BTypeSTR")
                    DGrdLst.Rows(i).Cells(DgMILLREF.Name).Value = pDr("MillRef")
                    DGrdLst.Rows(i).Cells(DgREMARK1.Name).Value = pDr("Remark1")
                    DGrdLst.Rows(i).Cells(DgAFORM.Name).Value = pDr("AForm")
                    DGrdLst.Rows(i).Cells(DgNFORM.Name).Value = pDr("NForm")
                    DGrdLst.Rows(i).Cells(DgDFORM.Name).Value = DtDFORM.SetDateInShowFormat(pDr("DForm"), True)
                    Try
                        ' Same mapping as Ch_Bill: an SForm of 1 shows "No" and anything else
                        ' shows "Yes".
                        DGrdLst.Rows(i).Cells(DgSFORM.Name).Value = IIf(pDr("SForm") = 1, "No", "Yes")
                    Catch
                    End Try
                    DGrdLst.Rows(i).Cells(DgLINK.Name).Value = pDr("LINK")
                    DGrdLst.Rows(i).Cells(DgREMARK.Name).Value = pDr("REMARK")
                    DGrdLst.Rows(i).Cells(DgREMARK1.Name).Value = pDr("REMARK1")
                    DGrdLst.Rows(i).Cells(DgAMTAFTDISC.Name).Value = pDr("AMTAFTDISC")
                    DGrdLst.Rows(i).Cells(DgAMTWITHTAX.Name).Value = pDr("AMTWITHTAX")
                    DGrdLst.Rows(i).Cells(DgINVCTYPE.Name).Value = pDr("INVCTYPE")
                    DGrdLst.Rows(i).Cells(DgINVCTYPESTR.Name).Value = pDr("INVCTYPESTR")
                    DGrdLst.Rows(i).Cells(DgOINVCTYPE.Name).Value = pDr("OINVCTYPE")
                    ' When RNDTYPE or BILLVERIFY cannot be read, both cells fall back to 0, so the
                    ' check below sees a number.
                    Try
                        DGrdLst.Rows(i).Cells(DgRndType.Name).Value = pDr("RNDTYPE")
                        DGrdLst.Rows(i).Cells(DgBillVerify.Name).Value = pDr("BILLVERIFY")
                    Catch
                        DGrdLst.Rows(i).Cells(DgRndType.Name).Value = 0
                        DGrdLst.Rows(i).Cells(DgBillVerify.Name).Value = 0
                    End Try
                    ' A verified bill (BILLVERIFY = 1) is marked by colouring its invoice-type
                    ' cell coral.
                    If Val(DGrdLst.Rows(i).Cells(DgBillVerify.Name).Value) = 1 Then DGrdLst.Rows(i).Cells(DgINVCTYPESTR.Name).Style.BackColor = Color.Coral
                    Try
                        DGrdLst.Rows(i).Cells(DgESrNo.Name).Value = pDr("ESRNO")
                        DGrdLst.Rows(i).Cells(DgVSrNo.Name).Value = pDr("VSRNO")
                    Catch
                    End Try
                    ' Only sales rows carry BOPT. A value of 1 colours the cell light blue, 2
                    ' colours it misty rose, and other values leave the colour unchanged.
                    If OptionFlag = Transactions.T_SALES Then
                        DGrdLst.Rows(i).Cells(DgBOPT.Name).Value = Val(pDr("BOPT").ToString)
                        If Val(pDr("BOPT").ToString) = 1 Then _
                        DGrdLst.Rows(i).Cells(DgBOPT.Name).Style.BackColor = Color.LightBlue _
                        Else If Val(pDr("BOPT").ToString) = 2 Then _
                        DGrdLst.Rows(i).Cells(DgBOPT.Name).Style.BackColor = Color.MistyRose
                    End If
                    DGrdLst.Rows(i).Cells(DgS9.Name).Value = pDr("S9")
                    DGrdLst.Rows(i).Cells(DgS10.Name).Value = pDr("S10")
                Catch
                End Try
            End If
        Catch
            ' Errors outside the inner blocks, such as a failed query, are reported in a message
            ' box and not rethrown.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' Cmd is set only when this method opened its own reader. A reader passed in by FillGrid
        ' is therefore left open for FillGrid's loop, and FillGrid runs DisableCtrl itself after
        ' the loop.
        If Not IsNothing(Cmd) Then
            Dim Con As OleDb.OleDbConnection = Nothing
            DisposeCmd(Cmd, pDr, Con)
            DisableCtrl()
        End If
    End Sub

    ''' <summary>
    ''' Runs RetQueryStr when it is non-empty, otherwise cmdstr. It rebuilds the grid with one row
    ''' per record, passing the shared reader and the new row's index to UpdtDgRow.
    ''' </summary>
    Sub FillGrid()
        Try
            Dim Cmd As OleDb.OleDbCommand = Nothing
            Dim BindingGrid As BindingSource = New BindingSource()
            Dim pDr As OleDb.OleDbDataReader
            Dim i As Integer = 0
            If RetQueryStr = "" Then
                Cmd = New OleDb.OleDbCommand(cmdstr, structY.Con)
            Else
                Cmd = New OleDb.OleDbCommand(RetQueryStr, structY.Con)
            End If
            pDr = Cmd.ExecuteReader
            ' The grid is cleared only after ExecuteReader succeeds, so a failing query leaves the
            ' previous rows in place.
            DGrdLst.Rows.Clear()
            While pDr.Read
                DGrdLst.Rows.Add(1)
                ' Row i was just added, so i always equals the index of the new last row.
                Call UpdtDgRow(i, pDr)
                i += 1
            End While
            pDr.Close()
            Cmd.Dispose()
            DisableCtrl()
            ' Sorting happens after all rows are filled, so rows appear in ascending raw-date
            ' order whatever order the query returned.
            DGrdLst.Sort(DgDATE, System.ComponentModel.ListSortDirection.Ascending)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' With an empty grid, the row-level actions are disabled; BtnNew and BtnPrintInv are left as
    ''' they are. With rows present, editing actions need EDITAllow and AnalysisFlag = 0, while
    ''' print and payment are always enabled.
    ''' </summary>
    Private Sub DisableCtrl()
        If Not DGrdLst.Rows.Count > 0 Then
            BtnMod.Enabled = False
            BtnRem.Enabled = False
            BtnPrnt.Enabled = False
            BtnPayment.Enabled = False
            btnCopy.Enabled = False
            btnEMainInvoice.Enabled = False
        Else
            BtnNew.Enabled = EDITAllow And (AnalysisFlag = 0)
            BtnMod.Enabled = EDITAllow And (AnalysisFlag = 0)
            BtnRem.Enabled = EDITAllow And (AnalysisFlag = 0)
            btnCopy.Enabled = EDITAllow And (AnalysisFlag = 0)
            BtnPrintInv.Enabled = EDITAllow And (AnalysisFlag = 0)
            btnEMainInvoice.Enabled = EDITAllow And (AnalysisFlag = 0)
            BtnPrnt.Enabled = True
            BtnPayment.Enabled = True
            ' Selects the cell at rowid and colid again, but only when rowid is within the row
            ' count and that column is visible.
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible = True Then DGrdLst.Item(colid, rowid).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Subtracts the current row's AMOUNT from both account balances and then calls LedgBackEff for
    ''' bill PSTabID. It does nothing when PSTabID is 0 or less. The accounts and amount come from
    ''' DGrdLst.CurrentRow, so that row must be the bill PSTabID refers to.
    ''' </summary>
    Private Sub PSReverseEff()

        Try
            If PSTabID > 0 Then
                Dim TradeAcc, PartyAcc As Integer
                TradeAcc = DGrdLst.CurrentRow.Cells(DgTRADACC.Name).Value
                PartyAcc = DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value
                ' The sides follow the bill type. A purchase takes the amount off the trade
                ' account's debit and the party's credit. A sale takes it off the party's debit
                ' and the trade account's credit.
                If OptionFlag = Transactions.T_PURCHASE Then
                    PostEntToBal(TradeAcc, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
                    PostEntToBal(PartyAcc, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
                Else
                    PostEntToBal(PartyAcc, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
                    PostEntToBal(TradeAcc, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
                End If
                ' The ledger type passed is L_PURCHASE for purchases and L_SALE for every other
                ' OptionFlag.
                Transactions.LedgBackEff(IIf(OptionFlag = Transactions.T_PURCHASE, L_PURCHASE, L_SALE), _
                  PSTabID)
            End If
        Catch
            ' Errors are shown with "PSReverseEff" as the caption, and the ledger call is skipped
            ' if a balance update fails first.
            MsgBox(Err.Description, MsgBoxStyle.Critical, "PSReverseEff")
        End Try
    End Sub

End Class
End Namespace
