' Computes goods amounts and tax splits for the purchase/sale entry form, and runs the
' payment-clearance panels for an invoice picked in DGrdLst. Leaving any quantity, rate or
' dimension box reruns CalcTotGoodsAmt, which fills the amount and tax boxes and stores the bases
' it used in ValArr(1) to ValArr(7). BtnPayment loads the current DGrdLst row into PnlClearance
' and sets PSTabID, BtnClrSave writes the panel back to that row and its table, and BtnClrDetail
' lists the IPAID records linked to PSTabID in DgIPaid. IProwid, IPcolid and IPModifyFlag are
' shared form state set by the New, Mod and Remove buttons and read by UpdtDgIPaid and
' DisableCtrlIP.
Imports System.Data.OleDb
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class PurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hooked to all seven entry boxes so every derived amount follows the last value typed in any
    ''' of them.
    ''' </summary>
    Private Sub TxtQTY_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRATE.Leave, TxtQTY.Leave, TxtGRATE.Leave, TxtGB.Leave, TxtGL.Leave, TxtGH.Leave, TxtGDISC.Leave
        CalcTotGoodsAmt()
    End Sub

    Public Sub CalcTotGoodsAmt()
        Dim Sale_Amount As Double = 0

        ' All seven slots start at zero, so a slot that a branch below does not set keeps no value
        ' from an earlier call.
        ValArr(1) = 0
        ValArr(2) = 0
        ValArr(3) = 0
        ValArr(4) = 0
        ValArr(5) = 0
        ValArr(6) = 0
        ValArr(7) = 0

        ' At CboInvType index 3 nothing is derived here, and TxtGAMOUNT keeps whatever was typed
        ' into it.
        If CboInvType.SelectedIndex <> 3 Then
            ' Quantity can be typed only while TxtGL, TxtGB and TxtGH are all zero, and rate only
            ' while TxtGRATE is zero, because otherwise both are computed just below.
            TxtQTY.Enabled = TxtGL.Value = 0 And TxtGB.Value = 0 And TxtGH.Value = 0
            TxtRATE.Enabled = TxtGRATE.Value = 0
            If TxtGL.Value > 0 Then
                ' Example: 2 × 3 × 0.5 gives a quantity of 3. Only TxtGL is tested, so a zero
                ' TxtGB or TxtGH yields a quantity of 0.
                TxtQTY.Text = TxtGL.Value * TxtGB.Value * TxtGH.Value
            End If
            If TxtGRATE.Value > 0 Then
                ' Example: TxtGRATE 200 with TxtGDISC 5 gives 200 − 10.00 = 190 as the rate.
                TxtRATE.Text = TxtGRATE.Value - Math.Round(TxtGRATE.Value * TxtGDISC.Value / 100, 2)
            End If
            Sale_Amount = TxtRATE.Value * TxtQTY.Value
            TxtGAMOUNT.Text = Math.Round(Sale_Amount, 2)
        End If
        Dim OprVar As Boolean

        OprVar = IIf(CboBTYPE1.SelectedIndex = 3 + IIf(OptionFlag = Transactions.T_SALES, 1, 0), True, False)
        Sale_Amount = TxtGAMOUNT.Value
        ' after party 
        If CboTAXES1.SelectedIndex = 0 And CboBTYPE1.SelectedIndex <> 0 Then
            ' This branch treats TxtGAMOUNT as tax-inclusive and backs the taxes out of it. The
            ' Else branch treats the amount as exclusive and adds the taxes on top.
            Dim tmpTot As Double = 0
            Dim tmpVatTot As Double = 0
            Dim tmpLstTax As Double = 0
            Dim tmpExcTax As Double = 0
            Dim tmpVatTaxP As Double = 0
            Dim tmpSTax As Double = 0
            Dim tmpSECess As Double = 0
            Dim tmpSHECess As Double = 0
            Dim tmpKCessP As Double = 0
            Dim tmpSBCTot As Double = 0
            Dim Sbc As Double = 0
            tmpTot = Sale_Amount
            ' Sbc first holds the combined TxtLSTP1 and TxtEXCISEP1 percentage.
            Sbc = TxtLSTP1.Value + TxtEXCISEP1.Value
            If Sbc > 0 Then
                tmpVatTaxP = TxtRATE.Value * 100 / (Sbc + 100)
                ' Example: tmpTot 1120 and Sbc 12 give 1120 − 1000 = 120 of tax. With TxtLSTP1 8
                ' and TxtEXCISEP1 4, that splits into 80 and 40.
                tmpVatTot = tmpTot - (tmpTot * 100 / (Sbc + 100))
                tmpLstTax = (tmpVatTot * TxtLSTP1.Value) / Sbc
                tmpExcTax = (tmpVatTot * TxtEXCISEP1.Value) / Sbc
                Dim Indval As Double
                ' Indval is the pre-tax base (1000 in the example above), and it becomes the base
                ' in slots 5 and 6.
                Indval = ConvTextToDecimal((tmpTot * 100 / (Sbc + 100)), 2, True)

                ValArr(5) = Indval
                ValArr(6) = Indval
            Else
                tmpVatTaxP = TxtRATE.Value
            End If
            tmpVatTot = 0
            ' The second stage runs only when CboBTYPE1 index is at least 4 for T_SALES, or at
            ' least 3 otherwise. The same threshold is used in the Else branch.
            If CboBTYPE1.SelectedIndex >= 3 + IIf(OptionFlag = Transactions.T_SALES, 1, 0) Then
                ' Sbc is rebuilt as a single rate. Example: TxtSTP1 10, TxtSEP1 2, TxtSHEP1 1 and
                ' the other rates 0 give 10 + 0.2 + 0.1 = 10.3.
                Sbc = TxtSTP1.Value + TxtSBCRt1.Value + txtKCRt1.Value
                Sbc = Sbc + (TxtSTP1.Value * TxtSEP1.Value / 100)
                Sbc = Sbc + (TxtSTP1.Value * TxtSHEP1.Value / 100)

                Sbc = Math.Round(Sbc, 2, MidpointRounding.AwayFromZero)

                tmpVatTaxP = tmpVatTaxP * 100 / (Sbc + 100)
                ' Second-stage tax is backed out of the amount left after first-stage tax. This
                ' mirrors the Else branch, where the first-stage percentages apply on top of the
                ' second-stage taxes.
                tmpTot = tmpTot - (tmpLstTax + tmpExcTax)

                tmpVatTot = tmpTot - (tmpTot * 100 / (Sbc + 100))
                ' Each component gets the share of tmpVatTot that its rate holds within Sbc.
                tmpSTax = tmpVatTot * TxtSTP1.Value / Sbc
                tmpSECess = tmpVatTot * ((TxtSTP1.Value) * TxtSEP1.Value / 100) / Sbc
                tmpSHECess = tmpVatTot * ((TxtSTP1.Value) * TxtSHEP1.Value / 100) / Sbc
                tmpSBCTot = tmpVatTot * TxtSBCRt1.Value / Sbc
                tmpKCessP = tmpVatTot * txtKCRt1.Value / Sbc
                Dim TIndval As Double
                TIndval = ConvTextToDecimal((tmpTot * 100 / (Sbc + 100)), 2, True)

                ' Slots 1, 4 and 7 get the net base, and slots 2 and 3 both get the rounded
                ' TxtSTA1-type tax.
                ValArr(1) = TIndval
                ValArr(2) = ConvTextToDecimal(tmpSTax, 2, True)
                ValArr(3) = ConvTextToDecimal(tmpSTax, 2, True)
                ValArr(4) = TIndval
                ValArr(7) = TIndval
            End If

            ' All tax boxes are written even when a stage was skipped, so a skipped stage shows
            ' zero.
            TxtLSTA1.Text = ConvTextToDecimal(tmpLstTax, TxtLSTA1.DecimalsPlaces)
            TxtEXCISEA1.Text = ConvTextToDecimal(tmpExcTax, TxtEXCISEA1.DecimalsPlaces)
            TxtSTA1.Text = ConvTextToDecimal(tmpSTax, TxtSTA1.DecimalsPlaces)
            TxtSEA1.Text = ConvTextToDecimal(tmpSECess, TxtSEA1.DecimalsPlaces)
            TxtSHEA1.Text = ConvTextToDecimal(tmpSHECess, TxtSHEA1.DecimalsPlaces)
            TxtSBC1.Text = ConvTextToDecimal(tmpSBCTot, TxtSBCRt1.DecimalsPlaces)
            txtKC1.Text = ConvTextToDecimal(tmpKCessP, txtKCRt1.DecimalsPlaces)

            ' Net base is the gross amount minus every tax backed out. With the 1120 example and
            ' no second stage this gives 1000.
            TxtIntrTaxAmt1.Text = ConvTextToDecimal((TxtGAMOUNT.Value - tmpVatTot - (tmpLstTax + tmpExcTax)), TxtIntrTaxAmt1.DecimalsPlaces)
            TxtIntrTaxRt1.Text = ConvTextToDecimal(tmpVatTaxP, 2)
            Label66.Visible = True : TxtIntrTaxAmt1.Visible = True
        Else
            TxtIntrTaxRt1.Text = ConvTextToDecimal(TxtRATE.Value, 2)
            TxtIntrTaxAmt1.Text = Sale_Amount
            If CboBTYPE1.SelectedIndex >= 3 + IIf(OptionFlag = Transactions.T_SALES, 1, 0) Then
                If TxtSTP1.Value <> 0 Then
                    ' Each tax box is recomputed only when its rate is non-zero.
                    TxtSTA1.Text = ConvTextToDecimal((Sale_Amount * TxtSTP1.Value) / 100, TxtSTA1.DecimalsPlaces)
                End If
                If TxtSEP1.Value <> 0 Then
                    ' Both cesses are percentages of the computed TxtSTA1, not of the amount.
                    ' Example: amount 1000 with TxtSTP1 10 gives 100, and TxtSEP1 2 then gives 2.
                    TxtSEA1.Text = ConvTextToDecimal(((TxtSTA1.Value) * TxtSEP1.Value / 100), TxtSHEA1.DecimalsPlaces)
                End If
                If TxtSHEP1.Value <> 0 Then
                    TxtSHEA1.Text = ConvTextToDecimal(((TxtSTA1.Value) * TxtSHEP1.Value / 100), TxtSHEA1.DecimalsPlaces)
                End If
                If TxtSBCRt1.Value <> 0 Then
                    TxtSBC1.Text = ConvTextToDecimal(TxtGAMOUNT.Value * TxtSBCRt1.Value / 100, TxtSBCRt1.DecimalsPlaces)
                End If
                If txtKCRt1.Value <> 0 Then
                    txtKC1.Text = ConvTextToDecimal(Sale_Amount * txtKCRt1.Value / 100, txtKCRt1.DecimalsPlaces)
                End If
                ValArr(1) = Sale_Amount
                ValArr(2) = TxtSTA1.Value
                ValArr(3) = TxtSTA1.Value
                ValArr(4) = Sale_Amount
                ValArr(7) = Sale_Amount

                ' The running total now includes every second-stage tax, so the percentages below
                ' apply to it. Example: 1000 + 100 + 2 + 1 = 1103, and TxtLSTP1 5 then gives
                ' 55.15.
                Sale_Amount = Sale_Amount + TxtSBC1.Value + txtKC1.Value
                Sale_Amount = Sale_Amount + TxtSTA1.Value + TxtSEA1.Value 'Surcharge and Ed. Cess
                Sale_Amount = Sale_Amount + TxtSHEA1.Value 'HEd. Cess
            End If

            If TxtLSTP1.Value <> 0 Then 'before party
                TxtLSTA1.Text = ConvTextToDecimal((Sale_Amount * TxtLSTP1.Value / 100), TxtLSTA1.DecimalsPlaces)
            End If
            If TxtEXCISEP1.Value <> 0 Then
                TxtEXCISEA1.Text = ConvTextToDecimal(Sale_Amount * TxtEXCISEP1.Value / 100, TxtEXCISEA1.DecimalsPlaces)
            End If
            ' Slots 5 and 6 hold the base after second-stage taxes and before first-stage taxes.
            ValArr(5) = Sale_Amount
            ValArr(6) = Sale_Amount

            Sale_Amount = Sale_Amount + TxtLSTA1.Value
            Sale_Amount = Sale_Amount + TxtEXCISEA1.Value          'Excise Duty
        End If
        ' In the inclusive branch Sale_Amount is never changed, so this shows the entered amount.
        ' In the Else branch it shows the amount plus all taxes.
        TxtAmtTax1.Text = ConvTextToDecimal(Sale_Amount, TxtAmtTax1.DecimalsPlaces)

    End Sub

    ''' <summary>
    ''' Needs a current row in DGrdLst. The panel starts from that invoice's stored clearance
    ''' values.
    ''' </summary>
    Private Sub BtnPayment_Click(sender As System.Object, e As System.EventArgs) Handles BtnPayment.Click
        DtDELDATE.Text = DGrdLst.CurrentRow.Cells(DgDELDATE.Name).Value
        TxtDISCOUNT.Text = DGrdLst.CurrentRow.Cells(DgDISCOUNT.Name).Value
        TxtCLRAMT.Text = DGrdLst.CurrentRow.Cells(DgCLRAMT.Name).Value
        TxtINTEREST.Text = DGrdLst.CurrentRow.Cells(DgINTEREST.Name).Value
        TxtRMARK1.Text = DGrdLst.CurrentRow.Cells(DgRMARK1.Name).Value
        TxtRMARK2.Text = DGrdLst.CurrentRow.Cells(DgRMARK2.Name).Value

        ' Any status other than FULLYCLR or PARTCLR shows as pending.
        Select Case DGrdLst.CurrentRow.Cells(DgSTATUS.Name).Value
            Case FULLYCLR : RdFully.Checked = True
            Case PARTCLR : RdPartly.Checked = True
            Case Else : RdPending.Checked = True
        End Select

        ' PSTabID set here is the SLINK that FillIPAIDGrid uses to select payment records.
        PSTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        PartyID = DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value
        LblPartydet.Text = "PARTY : " & DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value & vbCrLf
        LblPartydet.Text += "INVOICE NO. :" & DGrdLst.CurrentRow.Cells(DgBILL.Name).Value & "   "
        LblPartydet.Text += "INVOICE DATE :" & DGrdLst.CurrentRow.Cells(DDgDATE.Name).Value & "   "
        LblPartydet.Text += "AMOUNT :" & DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value

        TxtClrBank.DbSourcePath = YEARPATH

        ' The list grid stays disabled until BtnBackClr re-enables it.
        PnlClearance.Visible = True : PnlClearance.BringToFront()
        Pnlgrid.Enabled = False
        DtDELDATE.Focus()
    End Sub

    Private Sub BtnClrSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnClrSave.Click
        Try
            ' Re-read from the current row so the WHERE clause targets the invoice shown in the
            ' grid.
            PSTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            ' With neither radio button checked, the stored status becomes "" and NOCLR.
            DGrdLst.CurrentRow.Cells(DgStatusStr.Name).Value = IIf(RdFully.Checked, "F", IIf(RdPartly.Checked, "P", ""))
            DGrdLst.CurrentRow.Cells(DgSTATUS.Name).Value = IIf(RdFully.Checked, FULLYCLR, IIf(RdPartly.Checked, PARTCLR, NOCLR))
            DGrdLst.CurrentRow.Cells(DgDELDATE.Name).Value = DtDELDATE.Text
            DGrdLst.CurrentRow.Cells(DgDISCOUNT.Name).Value = TxtDISCOUNT.Value
            DGrdLst.CurrentRow.Cells(DgCLRAMT.Name).Value = TxtCLRAMT.Value
            DGrdLst.CurrentRow.Cells(DgINTEREST.Name).Value = TxtINTEREST.Value
            ' Example: amount 5000 with discount 100, cleared 4000 and interest 0 leaves 900 due.
            DGrdLst.CurrentRow.Cells(DgDueAmt.Name).Value = DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value - (TxtDISCOUNT.Value + TxtCLRAMT.Value + TxtINTEREST.Value)
            DGrdLst.CurrentRow.Cells(DgRMARK1.Name).Value = TxtRMARK1.Text.Trim
            DGrdLst.CurrentRow.Cells(DgRMARK2.Name).Value = TxtRMARK2.Text.Trim

            ' Only a full clearance resets the due-days cell. Other states keep their existing
            ' count.
            If RdFully.Checked Then DGrdLst.CurrentRow.Cells(DgNDueDays.Name).Value = 0
            ' The grid row is updated first, and this UPDATE takes its values from those cells.
            ' Quotes in the remarks are doubled so they stay inside the SQL literal.
            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET " &
                            "[STATUS] = " & DGrdLst.CurrentRow.Cells(DgSTATUS.Name).Value & "," &
                            "[DELDATE] = '" & DtDELDATE.SetDateInSaveFormat & "', " &
                            "[DISCOUNT] = " & DGrdLst.CurrentRow.Cells(DgDISCOUNT.Name).Value & "," &
                            "[CLRAMT] = " & DGrdLst.CurrentRow.Cells(DgCLRAMT.Name).Value & ", " &
                            "[INTEREST] = " & DGrdLst.CurrentRow.Cells(DgINTEREST.Name).Value & "," &
                            "[RMARK1] = '" & Replace(CStr(DGrdLst.CurrentRow.Cells(DgRMARK1.Name).Value), "'", "''") & "'," &
                            "[RMARK2] = '" & Replace(CStr(DGrdLst.CurrentRow.Cells(DgRMARK2.Name).Value), "'", "''") & "'," &
                            "[STATUSSTR]='" & DGrdLst.CurrentRow.Cells(DgStatusStr.Name).Value & "'" &
                            " WHERE [SRNO] = " & PSTabID, True, True, "")
            ' Runs only when the update does not throw. On an error the clearance panel stays
            ' open.
            BtnBackClr_Click(sender, e)
        Catch
        End Try
    End Sub

    Private Sub BtnClrDetail_Click(sender As System.Object, e As System.EventArgs) Handles BtnClrDetail.Click
        ' Hides the clearance panel and lists the payments recorded against PSTabID.
        PnlClearance.Visible = False : PnlClrDetail.BringToFront() : PnlClrDetail.Visible = True

        FillIPAIDGrid()
    End Sub

    Private Sub BtnBackClr_Click(sender As System.Object, e As System.EventArgs) Handles BtnBackClr.Click
        PnlClearance.Visible = False : Pnlgrid.Enabled = True : DGrdLst.Focus()
    End Sub

    Private Sub BtnClrNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnClrNew.Click
        ' A zero id and a cleared modify flag make UpdtDgIPaid append a new row instead of
        ' refreshing the current one.
        IPAIDTabID = 0
        IPModifyFlag = False

        RdInvoiceAmt.Checked = True
        DtIDate.Text = ""
        TxtIAMOUNT.Text = 0
        TxtIRemark.Text = ""
        TxtClrBank.Text = ""
        RdBank.Checked = True
        CboBank.SelectedIndex = 0

        ' RowCount is the index the new row will receive. DisableCtrlIP selects its date cell once
        ' the row exists.
        IProwid = DgIPaid.RowCount
        IPcolid = DgIPaid.Columns(DgIDate.Name).Index

        PnlClrDetEntry.Enabled = True : PnlClrDetGrid.Enabled = False
        DtIDate.Focus()
    End Sub

    Private Sub BtnClrMod_Click(sender As System.Object, e As System.EventArgs) Handles BtnClrMod.Click
        IPModifyFlag = True
        ' With no current cell, the earlier IProwid and IPcolid are kept.
        If Not IsNothing(DgIPaid.CurrentCell) Then
            IProwid = DgIPaid.CurrentCell.RowIndex
            IPcolid = DgIPaid.CurrentCell.ColumnIndex
        End If

        ShowIPaidRecord()
        PnlClrDetEntry.Enabled = True : PnlClrDetGrid.Enabled = False
        DtIDate.Focus()
    End Sub

    Private Sub BtnClrRem_Click(sender As System.Object, e As System.EventArgs) Handles BtnClrRem.Click
        Try
            DgIPaid.Focus()
            ' Two confirmations are required, and both default to No.
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + vbYesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + vbYesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                    IPAIDTabID = DgIPaid.CurrentRow.Cells(DgISrNo.Name).Value
                    ' The database delete runs first, so if it throws, the grid row is not
                    ' removed.
                    DBQuery(structY.Con, "DELETE FROM IPAID WHERE [SRNO] = " & IPAIDTabID, True, True, "")
                    IProwid = DgIPaid.CurrentRow.Index
                    DgIPaid.Rows.RemoveAt(IProwid)
                    DisableCtrlIP()
                End If
            End If
        Catch
        End Try
        DgIPaid.Focus()
    End Sub

    ''' <summary>
    ''' Has two modes. FillIPAIDGrid passes a reader already on a record plus the target row index.
    ''' Without a reader, it queries the one IPAID record for the row's SRNO, first appending a row
    ''' tagged with IPAIDTabID when not modifying.
    ''' </summary>
    Private Sub UpdtDgIPaid(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim cmdStr As OleDbCommand = Nothing
        Dim pSrNo As Integer = IPAIDTabID
        Try
            If IsNothing(pDr) Then
                If Not IPModifyFlag Then
                    DgIPaid.Rows.Add(1)
                    i = DgIPaid.RowCount - 1
                    DgIPaid.Item(DgISrNo.Name, i).Value = pSrNo
                Else
                    i = DgIPaid.CurrentCell.RowIndex
                End If

                ' Narrows the shared IPcmdstr filter to a single SRNO.
                cmdStr = New OleDbCommand(IPcmdstr & " AND SRNO = " & DgIPaid.Item(DgISrNo.Name, i).Value, structY.Con)
                pDr = cmdStr.ExecuteReader
                pDr.Read()
            End If

            If pDr.HasRows Then
                DgIPaid.Rows(i).Cells(DgISrNo.Name).Value = pDr("SRNO")
                DgIPaid.Rows(i).Cells(DgISLINK.Name).Value = pDr("SLINK")
                DgIPaid.Rows(i).Cells(DgIFLAG.Name).Value = pDr("FLAG")
                DgIPaid.Rows(i).Cells(DgIPARTY.Name).Value = pDr("PARTY")
                DgIPaid.Rows(i).Cells(DgTYPESTR.Name).Value = pDr("TYPESTR")
                DgIPaid.Rows(i).Cells(DgIDate.Name).Value = DtIDate.SetDateInShowFormat(pDr("Date"), True)
                DgIPaid.Rows(i).Cells(DgIAmount.Name).Value = pDr("Amount")
                DgIPaid.Rows(i).Cells(DgTYPE.Name).Value = pDr("TYPE")
                DgIPaid.Rows(i).Cells(DgIREMARK.Name).Value = pDr("Remark")
            End If
        Catch
        End Try

        ' cmdStr is set only in self-query mode, so only that mode disposes its own reader. In
        ' fill mode the reader belongs to FillIPAIDGrid.
        If Not IsNothing(cmdStr) Then DisposeCmd(cmdStr, pDr, Nothing) : DisableCtrlIP()
    End Sub

    Public Sub FillIPAIDGrid()
        Try
            Dim cmdStr As OleDbCommand = Nothing, dBSource As New BindingSource
            Dim pDr As OleDbDataReader
            Dim i As Integer = 0

            ' The grid is cleared after the reader opens, so a failing query goes to the Catch
            ' with the old rows still shown.
            cmdStr = New OleDbCommand(IPcmdstr & " AND SLINK = " & PSTabID, structY.Con)
            pDr = cmdStr.ExecuteReader
            DgIPaid.Rows.Clear()

            While pDr.Read
                DgIPaid.Rows.Add(1)
                ' Each record fills the row added just before it at index i.
                UpdtDgIPaid(i, pDr)
                i += 1
            End While
            pDr.Close() : cmdStr.Dispose()
            DisableCtrlIP()
        Catch
            ' Errors are shown to the user under the title ERR#IPAID.
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#IPAID")
        End Try
        DgIPaid.Focus()
    End Sub

    Private Sub DisableCtrlIP()
        ' With an empty grid, Modify and Remove are disabled and New is left as it is.
        If DgIPaid.Rows.Count <= 0 Then
            BtnClrMod.Enabled = False : BtnClrRem.Enabled = False
            Exit Sub
        End If

        BtnClrNew.Enabled = True : BtnClrMod.Enabled = True : BtnClrRem.Enabled = True

        ' VB's And evaluates both sides, so Columns(IPcolid) is read even when IProwid is past the
        ' last row.
        If IProwid < DgIPaid.RowCount And DgIPaid.Columns(IPcolid).Visible = True Then DgIPaid(IPcolid, IProwid).Selected = True
    End Sub


End Class
End Namespace
