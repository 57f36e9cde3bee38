' Drives the bill-entry screen of this form: exit and back navigation across the overlay panels,
' keyboard shortcuts on the bill list, the running bill total, and loading of the goods-detail
' grid. Each overlay panel is opened by disabling PnlEntry and closed by re-enabling it, and
' btn_exit closes the open overlay before it touches the entry screen or the form. Leaving any
' listed amount, rate or charge field calls CalcTotBillAmt, which rebuilds every derived amount
' from TxtDISCV through taxes, charges and round-off into TxtAMOUNT. FillGoodsGrid and
' UpdtDgGoodRow read goods rows from the Gcmdstr query, and DisableCtrlG then sets the goods
' buttons and whether TxtDISCV can be edited.
Imports ValriLio.Transactions
Imports ValriLio.GlobalTool
Imports ValriLio.GlobBlanketTool
Imports myGTOOL.GlobTool
Imports mySWTOOL.melraRel.ToolModule
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Namespace ValriLio
Partial Public Class PurcSale
    Inherits Form

    ''' <summary>
    ''' Backs out one level per press, checking panels in a fixed order so the innermost overlay
    ''' closes first; the clearance-detail panel goes to its entry or grid back handler depending on
    ''' which part is enabled. Only with no overlay open does it act on PnlEntry, and with PnlEntry
    ''' hidden it closes the form.
    ''' </summary>
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click, BtnExit.Click
        If PnlClearance.Visible Then
            BtnBackClr_Click(sender, e)
        ElseIf PnlClrDetail.Visible And PnlClrDetEntry.Enabled Then
            BtnBackClrDetEnt_Click(sender, e)
        ElseIf PnlClrDetail.Visible And PnlClrDetGrid.Enabled Then
            BtnBackClrDetGrid_Click(sender, e)
        ElseIf PnlOrder1.Visible Then
            BtnBackOrder_Click(sender, e)
        ElseIf PnlBAgainstFrm.Visible Then
            BtnBackForm_Click(sender, e)
        ElseIf PnlLessChrg.Visible Then
            BtnBackLessChrg_Click(sender, e)
        ElseIf PnlAddChrg.Visible Then
            BtnBackAddChrg_Click(sender, e)
        ElseIf PnlGoodEntry.Visible Then
            BTNGBACK_Click(sender, e)
        Else
            If PnlEntry.Visible Then
                Dim BoolCheck As Boolean = True
                ' In modify mode BoolCheck stays True, so the bill is saved without asking; only a
                ' new bill gets the yes/no prompt, and "No" discards it through BTNBACK_Click.
                If Me.ModifyFlag = False Then BoolCheck = IIf(MsgBox("DO YOU WISH TO SAVE BILL ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
                If BoolCheck Then
                    BTNSAVE_Click(sender, e)
                Else
                    BTNBACK_Click(sender, e)
                End If
            Else
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bills with DgBOPT above zero get a print file name made from the padded bill number,
    ''' CurrYear and the party name with spaces turned into underscores and dots removed, so a party
    ''' "A.B Co" gives "AB_Co". Each view button shows only if a .doc or .pdf of that name exists
    ''' under REPORTPATH.
    ''' </summary>
    Private Sub DGrdLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        If DGrdLst.CurrentRow.Cells(DgBOPT.Name).Value > 0 Then
            plbs.PrintFileName = Padl(DGrdLst.CurrentRow.Cells(DgBILL.Name).Value.ToString.Trim, 4, "0"c) & "_" & CurrYear &
                "_" & DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value.ToString.Replace(" ", "_").Replace(".", "")
            btnView.Visible = If(My.Computer.FileSystem.FileExists(REPORTPATH + "\" + plbs.PrintFileName + ".doc"),
                               True, False)
            btnViewPDF.Visible = If(My.Computer.FileSystem.FileExists(REPORTPATH + "\" + plbs.PrintFileName + ".pdf"),
                               True, False)
        Else
            btnViewPDF.Visible = False
            btnView.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Alt+F7 sums the current column over all rows, skipping DBNull and using Val so text that is
    ''' not numeric adds 0; it is suppressed when IsGARROLINAccountant is set, and any error is
    ''' silently ignored. Enter opens modify and Space opens payment, each only while its button is
    ''' enabled.
    ''' </summary>
    Private Sub DGrdLst_KeyDown(sender As Object, e As KeyEventArgs) Handles DGrdLst.KeyDown
        If DGrdLst.Rows.Count > 0 Then
            If e.Alt And e.KeyCode = Keys.F7 Then
                If Not IsGARROLINAccountant Then
                    Dim ValTot As Double = 0.0, i As Integer = 0
                    Try
                        For i = 0 To DGrdLst.RowCount - 1
                            If Not IsDBNull(DGrdLst.Item(DGrdLst.CurrentCell.ColumnIndex, i).Value) Then ValTot += Val(DGrdLst.Item(DGrdLst.CurrentCell.ColumnIndex, i).Value)
                        Next
                        MsgBox("TOTAL OF " & DGrdLst.Columns(DGrdLst.CurrentCell.ColumnIndex).HeaderText & " : " & ValTot)
                    Catch
                    End Try
                End If
            ElseIf e.KeyCode = Keys.Enter Then
                If Me.BtnMod.Enabled Then
                    e.Handled = True
                    btnMod_Click(sender, e)
                End If
            ElseIf e.KeyCode = Keys.Space Then
                If Me.BtnPayment.Enabled Then
                    BtnPayment_Click(sender, e)
                End If
            ElseIf e.KeyCode = Keys.Tab Then
                ' Tab toggles the mark of the current row and sets e.Handled so focus does not
                ' move; if the mark cell itself is current, the status cell is selected first.
                If DGrdLst.CurrentCell.ColumnIndex = DGrdLst.Columns(DgMARK.Name).Index Then
                    DGrdLst.CurrentRow.Cells(DgStatusStr.Name).Selected = True
                End If
                DGrdLst.CurrentRow.Cells(DgMARK.Name).Value = Not DGrdLst.CurrentRow.Cells(DgMARK.Name).Value
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes TxtDISCV as the base and writes the derived amounts back into their text boxes, so
    ''' later steps read the formatted values. With ChkBillType checked, the entered tax amounts are
    ''' only summed and nothing is recalculated. Otherwise the discount is applied and taxes are
    ''' worked out as included in, or added on, the amount. After that, less charges are subtracted,
    ''' add charges and round-off are added, and the result goes to TxtAMOUNT.
    ''' </summary>
    Public Sub CalcTotBillAmt()
        Dim TotBillAmt As Double = TxtDISCV.Value

        If ChkBillType.Checked Then
            TotBillAmt += txtSTA.Value
            TotBillAmt += txtSEA.Value
            TotBillAmt += TxtSHEA.Value
            TotBillAmt += TxtSBC.Value
            TotBillAmt += txtKC.Value
            TotBillAmt += TxtLSTA.Value
            TotBillAmt += TxtEXCISEA.Value
        Else
            Dim flagInclusive As Boolean = IIf(CboBTYPE.SelectedIndex = (3 + IIf(OptionFlag.Equals(T_SALES),
                                               1, 0)), True, False)

            ' A nonzero discount percent overwrites TxtDISCA; with a zero percent, whatever amount
            ' was typed stays. The amount is then added, not subtracted, so it lowers the total
            ' only when TxtDISCA holds a negative value.
            If Not TxtDISCP.Value = 0 Then
                TxtDISCA.Text = ConvTextToDecimal((TotBillAmt * TxtDISCP.Value) / 100,
                                                      TxtDISCA.DecimalsPlaces, False, True)
            End If
            TotBillAmt += TxtDISCA.Value()
            TxtAmtAftDisc.Text = ConvTextToDecimal(TotBillAmt, TxtAmtAftDisc.DecimalsPlaces, False, False)

            ' Tax-inclusive mode: taxes are taken out of the amount instead of added to it, and
            ' TotBillAmt itself is left unchanged.
            If CboTAXES.SelectedIndex = 0 And Not CboBTYPE.SelectedIndex = 0 Then
                Dim KCAmt As Double = 0.0
                Dim LSTExcise, AmtWthNoTax, LSTAmt, ExciseAmt, SaleAmt, STAmt, SEAmt, SBCAmt As Double

                LSTExcise = TxtLSTP.Value + TxtEXCISEP.Value

                ' Takes the combined LST and excise share out of a gross amount; e.g. LST 5%,
                ' excise 0, total 105 gives 105 - 10500/105 = 5, all of it LST. When both rates
                ' are 0 the share is 0 and the guard below leaves both amounts at 0.
                AmtWthNoTax = TotBillAmt - ((TotBillAmt * 100) / (LSTExcise + 100))

                If LSTExcise <> 0 Then
                    LSTAmt = ((AmtWthNoTax * TxtLSTP.Value) / LSTExcise)
                    ExciseAmt = ((AmtWthNoTax * TxtEXCISEP.Value) / LSTExcise)
                End If
                ' Bill-type indexes from 3 upward (from 4 for T_SALES) carry service-tax parts.
                ' LSTExcise is reused as the combined service rate, the cess rates being
                ' percentages of the service-tax rate; e.g. STP 12, SEP 2, SHEP 1 give 12 + 0.24 +
                ' 0.12 = 12.36.
                If CboBTYPE.SelectedIndex >= 3 + IIf(OptionFlag.Equals(T_SALES), 1, 0) Then
                    LSTExcise = txtSTP.Value()
                    LSTExcise += TxtSBCRt.Value
                    LSTExcise += txtKCRt.Value
                    LSTExcise += (txtSTP.Value() * txtSEP.Value()) / 100
                    LSTExcise += (txtSTP.Value() * TxtSHEP.Value()) / 100
                    LSTExcise = Math.Round(LSTExcise, 2, MidpointRounding.AwayFromZero)
                    ' Removes LST and excise first, then takes the service share from what is
                    ' left; e.g. 112.36 with no LST gives 112.36 - 11236/112.36 = 12.36. That
                    ' share is split by rate: 12 to txtSTA, 0.24 to txtSEA, 0.12 to TxtSHEA.
                    AmtWthNoTax = TotBillAmt - (((TotBillAmt - LSTAmt - ExciseAmt) * 100) /
                                    (LSTExcise + 100)) - LSTAmt - ExciseAmt
                    SaleAmt = ((AmtWthNoTax * txtSTP.Value()) / LSTExcise)
                    STAmt = ((AmtWthNoTax * (txtSTP.Value() * txtSEP.Value() / 100)) / LSTExcise)
                    SEAmt = ((AmtWthNoTax * (txtSTP.Value() * TxtSHEP.Value() / 100)) / LSTExcise)
                    SBCAmt = ((AmtWthNoTax * TxtSBCRt.Value()) / LSTExcise)
                    KCAmt = ((AmtWthNoTax * txtKCRt.Value) / LSTExcise)
                Else
                    ' Lower bill types carry no service tax, so all service amounts are written as
                    ' 0.
                    AmtWthNoTax = 0
                End If
                TxtLSTA.Text = ConvTextToDecimal(LSTAmt, TxtLSTA.DecimalsPlaces, False, False)
                TxtEXCISEA.Text = ConvTextToDecimal(ExciseAmt, TxtEXCISEA.DecimalsPlaces, False, False)
                txtSTA.Text = ConvTextToDecimal(SaleAmt, txtSTA.DecimalsPlaces, False, False)
                txtSEA.Text = ConvTextToDecimal(STAmt, txtSEA.DecimalsPlaces, False, False)
                TxtSHEA.Text = ConvTextToDecimal(SEAmt, TxtSHEA.DecimalsPlaces, False, False)
                TxtSBC.Text = ConvTextToDecimal(SBCAmt, TxtSBCRt.DecimalsPlaces, False, False)
                txtKC.Text = ConvTextToDecimal(KCAmt, txtKCRt.DecimalsPlaces, False, False)

                ' Shows the value before all included taxes; with the 112.36 example it is 100.
                ' This field and Label38 are visible only in inclusive mode.
                TxtIntrTaxAmt.Text = ConvTextToDecimal(TxtAmtAftDisc.Value - AmtWthNoTax - (LSTAmt + ExciseAmt),
                        TxtIntrTaxAmt.DecimalsPlaces, False, False)
                Label38.Visible = True
                TxtIntrTaxAmt.Visible = True
            Else
                ' Tax-exclusive mode: each amount is recalculated only when its rate is nonzero,
                ' so a zero rate keeps any amount typed in by hand. The cesses are charged on the
                ' service-tax amount and SBC and KC on the base; e.g. base 1000 at STP 12 gives
                ' 120, then SEP 2 gives 2.4.
                If CboBTYPE.SelectedIndex >= 3 + IIf(OptionFlag.Equals(T_SALES), 1, 0) Then
                    If Not txtSTP.Value() = 0 Then
                        txtSTA.Text = ConvTextToDecimal((TotBillAmt * txtSTP.Value) / 100,
                                            txtSTA.DecimalsPlaces, False, False)
                    End If
                    If Not txtSEP.Value() = 0 Then
                        txtSEA.Text = ConvTextToDecimal((txtSTA.Value * txtSEP.Value()) / 100,
                                            txtSEA.DecimalsPlaces, False, False)
                    End If
                    If Not TxtSHEP.Value() = 0 Then
                        TxtSHEA.Text = ConvTextToDecimal((txtSTA.Value * TxtSHEP.Value()) / 100,
                                            TxtSHEA.DecimalsPlaces, False, False)
                    End If
                    If Not TxtSBCRt.Value() = 0 Then
                        TxtSBC.Text = ConvTextToDecimal((TotBillAmt * TxtSBCRt.Value) / 100, TxtSBCRt.DecimalsPlaces, False, False)
                    End If
                    If Not txtKCRt.Value() = 0 Then
                        txtKC.Text = ConvTextToDecimal((TotBillAmt * txtKCRt.Value) / 100, txtKCRt.DecimalsPlaces, False, False)
                    End If
                    TotBillAmt += txtSTA.Value
                    TotBillAmt += txtSEA.Value
                    TotBillAmt += TxtSHEA.Value
                    TotBillAmt += TxtSBC.Value
                    TotBillAmt += txtKC.Value
                End If
                ' LST and excise are charged on the amount after service taxes, so they include
                ' tax on tax; e.g. 1123.6 at 5% LST gives 56.18.
                If Not TxtLSTP.Value() = 0 Then
                    TxtLSTA.Text = ConvTextToDecimal((TotBillAmt * TxtLSTP.Value) / 100, TxtLSTA.DecimalsPlaces, False, False)
                End If
                If Not TxtEXCISEP.Value() = 0 Then
                    TxtEXCISEA.Text = ConvTextToDecimal((TotBillAmt * TxtEXCISEP.Value) / 100, TxtEXCISEA.DecimalsPlaces, False, False)
                End If


                TotBillAmt += TxtLSTA.Value
                TotBillAmt += TxtEXCISEA.Value
                TxtIntrTaxAmt.Text = 0
                Label38.Visible = False
                TxtIntrTaxAmt.Visible = False
            End If
        End If

        ' TxtAmtTax holds the amount with taxes but before any charges.
        TxtAmtTax.Text = ConvTextToDecimal(TotBillAmt, TxtAmtTax.DecimalsPlaces, False, False)
        TotBillAmt -= TxtA1.Value
        TotBillAmt -= TxtB1.Value
        TotBillAmt -= TxtC1.Value
        TotBillAmt -= TxtD1.Value
        TotBillAmt -= TxtE1.Value
        TotBillAmt += TxtA.Value
        TotBillAmt += TxtB.Value
        TotBillAmt += TxtC.Value
        TotBillAmt += TxtD.Value
        ' Expense charge E is a percentage of TxtDISCV, the amount before discount, not of the
        ' taxed amount; e.g. 1000 at 2% gives 20. With a zero percent, the E amount typed by hand
        ' is kept.
        If Not TxtEXPP.Value() = 0 Then
            TxtE.Text = ConvTextToDecimal((TxtDISCV.Value() * TxtEXPP.Value()) / 100, TxtE.DecimalsPlaces, False, False)
        End If
        TotBillAmt += TxtE.Value
        TxtLessChrg.Text = ConvTextToDecimal(TxtA1.Value + TxtB1.Value + TxtC1.Value + TxtD1.Value + TxtE1.Value, TxtLessChrg.DecimalsPlaces, False, True)
        TxtAddChrg.Text = ConvTextToDecimal(TxtA.Value + TxtB.Value + TxtC.Value + TxtD.Value + TxtE.Value, TxtAddChrg.DecimalsPlaces, False, False)


        ' Round type 4 keeps a round-off typed by hand; every other index recalculates it from the
        ' total so far.
        If Not cboRndType.SelectedIndex = 4 Then
            TxtRNDOFF.Text = ConvTextToDecimal(CalRndOffVal(TotBillAmt, cboRndType.SelectedIndex),
                                    TxtRNDOFF.DecimalsPlaces, False, False)
        End If
        TotBillAmt += TxtRNDOFF.Value()
        TxtAMOUNT.Text = ConvTextToDecimal(TotBillAmt, TxtAMOUNT.DecimalsPlaces, False, False)
    End Sub
    ''' <summary>
    ''' Returns the adjustment to add to ActVal, worked out from its fractional part. Math.Floor
    ''' keeps that part between 0 and 1 for negative values too. Type 0 goes to the nearest whole
    ''' number (12.5 gives +0.5, 12.3 gives -0.3), type 1 rounds up (12.3 gives +0.7, whole numbers
    ''' 0), type 2 rounds down (-0.3), and any other type gives 0.
    ''' </summary>
    Function CalRndOffVal(ActVal As Double, Optional RndType As Integer = 0) As Double
        Dim RndOff = ActVal - Math.Floor(ActVal)
        Select Case RndType
            Case 0 '' Ignore 1-49
                If RndOff >= 0.5 Then
                    RndOff = 1 - RndOff
                Else
                    RndOff = -RndOff
                End If
            Case 1 '' To Advance
                If RndOff > 0 Then RndOff = 1 - RndOff
            Case 2 '' To Lower
                RndOff = -RndOff
            Case Else
                RndOff = 0
        End Select
        ' Rounding to two places means the adjusted total can still carry a fraction; e.g. a
        ' fraction of 0.333 under type 1 gives 0.667, returned as 0.67.
        Return Math.Round((RndOff), 2)
    End Function
    ''' <summary>
    ''' One handler for every listed amount, rate and charge field, so leaving any of them
    ''' recalculates the whole bill.
    ''' </summary>
    Private Sub TxtDISCV_Leave(sender As Object, e As EventArgs) Handles TxtA.Leave, TxtB.Leave, TxtC.Leave, TxtD.Leave,
        TxtE.Leave, TxtA1.Leave, TxtB1.Leave, TxtC1.Leave, TxtD1.Leave, TxtE1.Leave, TxtRNDOFF.Leave, TxtEXCISEP.Leave,
        TxtEXCISEA.Leave, TxtLSTP.Leave, TxtLSTA.Leave, TxtDISCA.Leave, TxtDISCP.Leave, TxtDISCV.Leave, TxtEXPP.Leave,
        TxtSHEA.Leave, TxtSHEP.Leave
        CalcTotBillAmt()
    End Sub
    Private Sub BtnOrdDet_Click(sender As Object, e As EventArgs) Handles BtnOrdDet.Click
        ' Disabling PnlEntry keeps input on the overlay until its back button re-enables it.
        PnlEntry.Enabled = False
        PnlOrder1.BringToFront()
        PnlOrder1.Visible = True
        DtORDDT.Focus()
    End Sub
    Private Sub BtnBackOrder_Click(sender As Object, e As EventArgs) Handles BtnBackOrder.Click
        PnlEntry.Enabled = True
        PnlOrder1.Visible = False
        ' Focus goes on to BtnBAgainstF, the next step after order details.
        BtnBAgainstF.Focus()
    End Sub

    Private Sub BtnBAgainstF_Click(sender As Object, e As EventArgs) Handles BtnBAgainstF.Click
        PnlEntry.Enabled = False
        PnlBAgainstFrm.BringToFront()
        PnlBAgainstFrm.Visible = True
        TxtAFORM.Focus()
    End Sub
    Private Sub BtnBackForm_Click(sender As Object, e As EventArgs) Handles BtnBackForm.Click
        PnlEntry.Enabled = True
        PnlBAgainstFrm.Visible = False
        TxtPartyNm.Focus()
    End Sub

    ''' <summary>
    ''' Space on either charge summary opens its detail panel.
    ''' </summary>
    Private Sub TxtLessChrg_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtLessChrg.KeyDown
        If e.KeyCode = Keys.Space Then
            BtnLessDet_Click(sender, e)
        End If
    End Sub
    Private Sub TxtAddChrg_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtAddChrg.KeyDown
        If e.KeyCode = Keys.Space Then
            BtnAddDet_Click(sender, e)
        End If
    End Sub
    Private Sub BtnBackLessChrg_Click(sender As Object, e As EventArgs) Handles BtnBackLessChrg.Click
        PnlEntry.Enabled = True
        PnlLessChrg.Visible = False
        TxtLessChrg.Focus()
    End Sub

    Private Sub BtnBackAddChrg_Click(sender As Object, e As EventArgs) Handles BtnBackAddChrg.Click
        PnlEntry.Enabled = True
        PnlAddChrg.Visible = False
        TxtAddChrg.Focus()
    End Sub
#Region "GOODS DETAILS MODULE'S"

    ''' <summary>
    ''' Fills grid row i from a reader. When a reader is passed in, the caller has already added the
    ''' row and keeps ownership of the reader. Without one, a new entry appends a row whose SRNO is
    ''' GDetTabID, modify mode uses the current row, and the record is read by SRNO.
    ''' </summary>
    Private Sub UpdtDgGoodRow(Optional i As Integer = 0, Optional pDr As OleDbDataReader = Nothing)
        Dim Cmd As OleDbCommand = Nothing
        Dim GSRNO As Integer = Me.GDetTabID
        Try
            If IsNothing(pDr) Then
                If Not Me.GModifyFlag Then
                    DgGoodsDet.Rows.Add(1)
                    i = DgGoodsDet.RowCount - 1
                    DgGoodsDet(DgGSRNO.Name, i).Value = GSRNO
                Else
                    i = DgGoodsDet.CurrentCell.RowIndex
                End If
                ' Gcmdstr must already end in a WHERE condition, since a filter is appended with
                ' AND; OleDb binds the "?" by position, so the parameter name has no effect.
                Cmd = New OleDbCommand(Me.Gcmdstr + " AND SRNO = ?", structY.Con)
                Cmd.Parameters.AddWithValue("@SRNO", DgGoodsDet(DgGSRNO.Name, i).Value)
                pDr = Cmd.ExecuteReader
                pDr.Read()
            End If
            ' If no record matched, the row keeps only the SRNO set above.
            If pDr.HasRows Then
                DgGoodsDet.Rows(i).Cells(DgGSRNO.Name).Value = pDr("SRNO")
                DgGoodsDet.Rows(i).Cells(DgGSLINK.Name).Value = pDr("SLINK")
                DgGoodsDet.Rows(i).Cells(DgGGOODS.Name).Value = pDr("Goods")
                DgGoodsDet.Rows(i).Cells(DgGNAME.Name).Value = pDr("GNAME")
                DgGoodsDet.Rows(i).Cells(DgQTY.Name).Value = pDr("Qty")
                DgGoodsDet.Rows(i).Cells(DgRATE.Name).Value = pDr("Rate")
                ' The line total uses Count when RateOn is 2, otherwise Qty; e.g. Count 4 at rate
                ' 2.5 gives 10, whatever the quantity. An empty field counts as 0.
                DgGoodsDet.Rows(i).Cells(DgGTOTAL.Name).Value = Math.Round((IIf(Val(pDr("RateOn") & "") = 2, Val(pDr("Count") & ""), Val(pDr("Qty") & "")) * Val(pDr("Rate") & "")), 2)
                DgGoodsDet.Rows(i).Cells(DgGREMARK.Name).Value = pDr("Remark")
                DgGoodsDet.Rows(i).Cells(DgCATEGORY.Name).Value = pDr("Category")
                DgGoodsDet.Rows(i).Cells(DgGL.Name).Value = pDr("Gl")
                DgGoodsDet.Rows(i).Cells(DgGB.Name).Value = pDr("Gb")
                DgGoodsDet.Rows(i).Cells(DgGH.Name).Value = pDr("Gh")
                DgGoodsDet.Rows(i).Cells(DgGRATE.Name).Value = pDr("Grate")
                DgGoodsDet.Rows(i).Cells(DgGDISC.Name).Value = pDr("Gdisc")
            End If
        Catch ex As Exception
            ' Errors are shown, not rethrown, so the cleanup below still runs.
            MsgBox(ex.Message, vbCritical, "ERR#GOODS")
        End Try
        ' Cmd is set only when this method opened its own reader, so only that case disposes it
        ' and refreshes the goods buttons; a reader passed in is left for the caller to close.
        If Not IsNothing(Cmd) Then
            Dim ECon As OleDbConnection = Nothing
            DisposeCmd(Cmd, pDr, ECon)
            DisableCtrlG()
        End If
    End Sub

    ''' <summary>
    ''' Clears the goods grid and adds one row per record linked to PSTabID. i counts rows from zero
    ''' after the clear, so it matches the row index that UpdtDgGoodRow fills from the shared
    ''' reader. The buttons are refreshed after the reader closes.
    ''' </summary>
    Sub FillGoodsGrid()
        Try
            Dim Cmd As OleDbCommand = Nothing
            Dim MSource As New BindingSource
            Dim Dr As OleDbDataReader
            Dim i As Integer = 0
            Cmd = New OleDbCommand(Me.Gcmdstr + " AND SLINK = ?", structY.Con)
            Cmd.Parameters.AddWithValue("@SLINK", Me.PSTabID)
            Dr = Cmd.ExecuteReader()
            DgGoodsDet.Rows.Clear()
            While Dr.Read
                DgGoodsDet.Rows.Add(1)
                UpdtDgGoodRow(i, Dr)
                i += 1
            End While
            Dr.Close()
            Cmd.Dispose()
            DisableCtrlG()
        Catch
            MsgBox(Err.Description, vbCritical, "ERR#GOODS")
        End Try
    End Sub
    ''' <summary>
    ''' With no goods rows, TxtDISCV can be typed in and the modify, remove and print buttons are
    ''' off; once rows exist TxtDISCV is read-only. The selection at Growid and Gcolid is restored
    ''' only when that row exists and the column is visible.
    ''' </summary>
    Private Sub DisableCtrlG()
        If DgGoodsDet.Rows.Count <= 0 Then
            BtnGMod.Enabled = False
            BtnGRem.Enabled = False
            BtnGPrnt.Enabled = False
            TxtDISCV.ReadOnly = False
        Else
            TxtDISCV.ReadOnly = True
            BtnGNew.Enabled = True
            BtnGMod.Enabled = True
            BtnGRem.Enabled = True
            BtnGPrnt.Enabled = True
            If Me.Growid < DgGoodsDet.RowCount And DgGoodsDet.Columns(Gcolid).Visible Then
                DgGoodsDet.Item(Gcolid, Growid).Selected = True
            End If
        End If
    End Sub

#End Region

End Class
End Namespace
