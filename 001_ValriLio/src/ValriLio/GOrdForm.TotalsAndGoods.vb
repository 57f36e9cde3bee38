' Computes the order's totals from the goods grid and five add/less rows, routes both exit buttons
' to whichever panel is open, and copies the current goods row into the entry controls. CalcTotal
' first sums DgGoodsDet column by column, then works out tax for each add/less row and folds it
' into the same total boxes. Entering a grid cell calls ShowGoodsDetail, which fills the goods
' entry fields. For purchase and sale orders it also rebuilds the quantity detail grid and the
' QDetArr list from a packed string held in the row. btn_exit_Click backs out one panel level per
' click and closes the form only when the entry panel and its siblings are hidden.
Imports mySWTOOL.melraRel.ToolModule
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports mySWTOOL

Namespace ValriLio
Partial Public Class GOrdForm
    Inherits Form

    ''' <summary>
    ''' Rebuilds every total box from scratch on each call, so it can be rerun after any change to
    ''' the grid or the add/less rows.
    ''' </summary>
    Private Sub CalcTotal()
        Try
            ' An empty grid leaves every total at zero. A failure anywhere is shown, stops the
            ' method and leaves the later boxes as they were.
            Dim TotGVAL As Double = 0, TotQty As Double = 0, TotIGST As Double = 0, TotSGAT As Double = 0, TotCGST As Double = 0, TotCESS As Double = 0, TotTOT As Double = 0
            ' Each cell is added by late binding, so a cell whose value does not convert to a
            ' number raises an error.
            For RolID = 0 To DgGoodsDet.RowCount - 1
                TotQty += DgGoodsDet.Item(DgQTY.Name, RolID).Value
                TotGVAL += DgGoodsDet.Item(DgTOTAMT.Name, RolID).Value
                TotIGST += DgGoodsDet.Item(DgIGST.Name, RolID).Value
                TotSGAT += DgGoodsDet.Item(DgSGST.Name, RolID).Value
                TotCGST += DgGoodsDet.Item(DgCGST.Name, RolID).Value
                TotCESS += DgGoodsDet.Item(DgCess.Name, RolID).Value
                TotTOT += DgGoodsDet.Item(DgTOTAL.Name, RolID).Value
            Next
            ' These boxes get the grid-only figures first; the tax boxes and the grand total are
            ' written again at the end, once the add/less taxes are known.
            TxtTotQty.Text = TotQty
            TxtTOTGVAL.Text = TotGVAL
            TxtTIGST.Text = TotIGST
            TxtTSGST.Text = TotSGAT
            TxtTCGST.Text = TotCGST
            TxtTCESS.Text = TotCESS
            TxtTTotal.Text = TotTOT

            ' VATRndArray holds the CalRndOffVal adjustment: slot 0 for IGST, slots 1 and 2 for
            ' SGST and CGST. Every branch writes a slot before reading it, so reuse across the
            ' five rows carries nothing over.
            Dim VATRndArray(2) As Double, RndOffValue As Integer = 0, TAdd, TLess, PTAX As Double

            ' The row's tax boxes are cleared before the test, so a row with a blank description
            ' or zero amount keeps no tax from an earlier calculation. The four blocks below
            ' repeat these steps with their own controls.
            TxtALigst1.Text = "" : TxtALsgst1.Text = "" : TxtALcgst1.Text = ""
            If TxtAL1.Text.Trim <> "" And TxtALAmt1.Value <> 0 Then
                ' Round-off mode: SelectedIndex -1 or 0 gives 3; any other index gives the index
                ' less one, so index 1 gives 0 and index 2 gives 1.
                RndOffValue = IIf(CboALTaxRndType1.SelectedIndex <= 0, 3, CboALTaxRndType1.SelectedIndex - 1)
                If CboBTYPE.SelectedIndex = 2 Then  'FOR INTERSTATE
                    ' Bill type index 2 puts the whole rate into IGST. For example, amount 1000 at
                    ' rate 18 gives 1000 * 18 / 100 = 180.00 before the adjustment.
                    TxtALigst1.Text = Math.Round((TxtALAmt1.Value) * TxtALGSTRt1.Value / 100, 2)
                    VATRndArray(0) = CalRndOffVal(TxtALigst1.Value, RndOffValue)
                    ' The box is rewritten as its own value plus the adjustment, and the rounded
                    ' figure is what the sums at the end read back.
                    TxtALigst1.Text = TxtALigst1.Value + VATRndArray(0)
                    TxtALsgst1.Text = "" : TxtALcgst1.Text = ""
                Else
                    TxtALigst1.Text = ""
                    ' Any other bill type splits the rate into halves using rate / 200. Amount
                    ' 1000 at rate 18 gives 90.00 SGST and 90.00 CGST, and each half is then
                    ' adjusted separately.
                    TxtALsgst1.Text = Math.Round((TxtALAmt1.Value) * TxtALGSTRt1.Value / (2 * 100), 2)
                    TxtALcgst1.Text = Math.Round((TxtALAmt1.Value) * TxtALGSTRt1.Value / (2 * 100), 2)
                    VATRndArray(1) = CalRndOffVal(TxtALsgst1.Value, RndOffValue)
                    VATRndArray(2) = CalRndOffVal(TxtALcgst1.Value, RndOffValue)
                    TxtALsgst1.Text = TxtALsgst1.Value + VATRndArray(1)
                    TxtALcgst1.Text = TxtALcgst1.Value + VATRndArray(2)
                End If
            End If

            TxtALigst2.Text = "" : TxtALsgst2.Text = "" : TxtALcgst2.Text = ""
            If TxtAL2.Text.Trim <> "" And TxtALAmt2.Value <> 0 Then
                RndOffValue = IIf(CboALTaxRndType2.SelectedIndex <= 0, 3, CboALTaxRndType2.SelectedIndex - 1)
                If CboBTYPE.SelectedIndex = 2 Then  'FOR INTERSTATE
                    TxtALigst2.Text = Math.Round((TxtALAmt2.Value) * TxtALGSTRt2.Value / 100, 2)
                    VATRndArray(0) = CalRndOffVal(TxtALigst2.Value, RndOffValue)
                    TxtALigst2.Text = TxtALigst2.Value + VATRndArray(0)
                    TxtALsgst2.Text = "" : TxtALcgst2.Text = ""
                Else
                    TxtALigst2.Text = ""
                    TxtALsgst2.Text = Math.Round((TxtALAmt2.Value) * TxtALGSTRt2.Value / (2 * 100), 2)
                    TxtALcgst2.Text = Math.Round((TxtALAmt2.Value) * TxtALGSTRt2.Value / (2 * 100), 2)
                    VATRndArray(1) = CalRndOffVal(TxtALsgst2.Value, RndOffValue)
                    VATRndArray(2) = CalRndOffVal(TxtALcgst2.Value, RndOffValue)
                    TxtALsgst2.Text = TxtALsgst2.Value + VATRndArray(1)
                    TxtALcgst2.Text = TxtALcgst2.Value + VATRndArray(2)
                End If
            End If

            TxtALigst3.Text = "" : TxtALsgst3.Text = "" : TxtALcgst3.Text = ""
            If TxtAL3.Text.Trim <> "" And TxtALAmt3.Value <> 0 Then
                RndOffValue = IIf(CboALTaxRndType3.SelectedIndex <= 0, 3, CboALTaxRndType3.SelectedIndex - 1)
                If CboBTYPE.SelectedIndex = 2 Then  'FOR INTERSTATE
                    TxtALigst3.Text = Math.Round((TxtALAmt3.Value) * TxtALGSTRt3.Value / 100, 2)
                    VATRndArray(0) = CalRndOffVal(TxtALigst3.Value, RndOffValue)
                    TxtALigst3.Text = TxtALigst3.Value + VATRndArray(0)
                    TxtALsgst3.Text = "" : TxtALcgst3.Text = ""
                Else
                    TxtALigst3.Text = ""
                    TxtALsgst3.Text = Math.Round((TxtALAmt3.Value) * TxtALGSTRt3.Value / (2 * 100), 2)
                    TxtALcgst3.Text = Math.Round((TxtALAmt3.Value) * TxtALGSTRt3.Value / (2 * 100), 2)
                    VATRndArray(1) = CalRndOffVal(TxtALsgst3.Value, RndOffValue)
                    VATRndArray(2) = CalRndOffVal(TxtALcgst3.Value, RndOffValue)
                    TxtALsgst3.Text = TxtALsgst3.Value + VATRndArray(1)
                    TxtALcgst3.Text = TxtALcgst3.Value + VATRndArray(2)
                End If
            End If

            TxtALigst4.Text = "" : TxtALsgst4.Text = "" : TxtALcgst4.Text = ""
            If TxtAL4.Text.Trim <> "" And TxtALAmt4.Value <> 0 Then
                RndOffValue = IIf(CboALTaxRndType4.SelectedIndex <= 0, 3, CboALTaxRndType4.SelectedIndex - 1)
                If CboBTYPE.SelectedIndex = 2 Then 'FOR INTERSTATE
                    TxtALigst4.Text = Math.Round((TxtALAmt4.Value) * TxtALGSTRt4.Value / 100, 2)
                    VATRndArray(0) = CalRndOffVal(TxtALigst4.Value, RndOffValue)
                    TxtALigst4.Text = TxtALigst4.Value + VATRndArray(0)
                    TxtALsgst4.Text = "" : TxtALcgst4.Text = ""
                Else
                    TxtALigst4.Text = ""
                    TxtALsgst4.Text = Math.Round((TxtALAmt4.Value) * TxtALGSTRt4.Value / (2 * 100), 2)
                    TxtALcgst4.Text = Math.Round((TxtALAmt4.Value) * TxtALGSTRt4.Value / (2 * 100), 2)
                    VATRndArray(1) = CalRndOffVal(TxtALsgst4.Value, RndOffValue)
                    VATRndArray(2) = CalRndOffVal(TxtALcgst4.Value, RndOffValue)
                    TxtALsgst4.Text = TxtALsgst4.Value + VATRndArray(1)
                    TxtALcgst4.Text = TxtALcgst4.Value + VATRndArray(2)
                End If
            End If

            TxtALigst5.Text = "" : TxtALsgst5.Text = "" : TxtALcgst5.Text = ""
            If TxtAL5.Text.Trim <> "" And TxtALAmt5.Value <> 0 Then
                RndOffValue = IIf(CboALTaxRndType5.SelectedIndex <= 0, 3, CboALTaxRndType5.SelectedIndex - 1)
                If CboBTYPE.SelectedIndex = 2 Then  'FOR INTERSTATE
                    TxtALigst5.Text = Math.Round((TxtALAmt5.Value) * TxtALGSTRt5.Value / 100, 2)
                    VATRndArray(0) = CalRndOffVal(TxtALigst5.Value, RndOffValue)
                    TxtALigst5.Text = TxtALigst5.Value + VATRndArray(0)
                    TxtALsgst5.Text = "" : TxtALcgst5.Text = ""
                Else
                    TxtALigst5.Text = ""
                    TxtALsgst5.Text = Math.Round((TxtALAmt5.Value) * TxtALGSTRt5.Value / (2 * 100), 2)
                    TxtALcgst5.Text = Math.Round((TxtALAmt5.Value) * TxtALGSTRt5.Value / (2 * 100), 2)
                    VATRndArray(1) = CalRndOffVal(TxtALsgst5.Value, RndOffValue)
                    VATRndArray(2) = CalRndOffVal(TxtALcgst5.Value, RndOffValue)
                    TxtALsgst5.Text = TxtALsgst5.Value + VATRndArray(1)
                    TxtALcgst5.Text = TxtALcgst5.Value + VATRndArray(2)
                End If
            End If
            ' TAdd, TLess and PTAX are the add/less IGST, SGST and CGST sums respectively, read
            ' from the boxes just written.
            TAdd = TxtALigst1.Value + TxtALigst2.Value + TxtALigst3.Value + TxtALigst4.Value + TxtALigst5.Value
            TLess = TxtALsgst1.Value + TxtALsgst2.Value + TxtALsgst3.Value + TxtALsgst4.Value + TxtALsgst5.Value
            PTAX = TxtALcgst1.Value + TxtALcgst2.Value + TxtALcgst3.Value + TxtALcgst4.Value + TxtALcgst5.Value
            ' All five amounts are summed, including rows with a blank description whose tax was
            ' skipped above.
            txtAddLess.Text = TxtALAmt1.Value + TxtALAmt2.Value + TxtALAmt3.Value + TxtALAmt4.Value + TxtALAmt5.Value
            ' The add/less taxes go on top of the grid totals written earlier, so each tax box
            ' ends as goods tax plus add/less tax.
            TxtTIGST.Text = TxtTIGST.Value + TAdd
            TxtTSGST.Text = TxtTSGST.Value + TLess
            TxtTCGST.Text = TxtTCGST.Value + PTAX
            ' For example, grid total 5000 plus one add/less of 1000 at 18 on a non-index-2 bill
            ' gives 5000 + 1000 + 90 + 90 = 6180, before round-off adjustments.
            TxtTTotal.Text = TotTOT + txtAddLess.Value + TAdd + TLess + PTAX
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first visible panel in this order is closed, through its own back handler. The form
    ''' itself closes only when the party, goods header and entry panels are all hidden.
    ''' </summary>
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click, BtnExit.Click
        If PnlParty.Visible = True Then
            BtnPartyBack_Click(sender, e)
        ElseIf PnlGoodsH.Visible = True Then
            BtnGoodsBack_Click(sender, e)
        ElseIf PnlEntry.Visible = True Then
            ' Inside the entry panel, sub-panels are tested in this order and only the first match
            ' is closed, so a panel lower in the list stays open until the ones above it are gone.
            If PnlQtyDet.Visible = True Then
                BtnQdetExit_Click(sender, e)
            ElseIf PnlConDet.Visible = True Then
                BtnConBack_Click(sender, e)
            ElseIf PnlViewRem.Visible = True Then
                BtnViewRem_Click(sender, e)
            ElseIf PnlGOtherDet.Visible = True Then
                BtnGOtherDetBack_Click(sender, e)
            ElseIf PnlGoodsEnt.Enabled = True Then
                ' Leaving goods entry hands focus back to the grid. With no rows, modify and
                ' remove are disabled, while New keeps whatever state it had.
                If DgGoodsDet.Rows.Count <= 0 Then
                    BtnGMod.Enabled = False : BtnGRem.Enabled = False
                Else
                    BtnGNew.Enabled = True : BtnGMod.Enabled = True : BtnGRem.Enabled = True
                End If
                PnlGoodsEnt.Enabled = False : PnlGoodGrid.Enabled = True
                DgGoodsDet.Focus()
            ElseIf PnlOthDet.Visible = True Then
                BtnOthBack_Click(sender, e)
            ElseIf PnlAddLs.Visible = True Then
                BtnALBack_Click(sender, e)
            Else
                ' With no sub-panel open, Yes saves through Btnsave_Click and No discards through
                ' BackToGrid; the prompt offers no cancel.
                Dim ANS As Boolean = True
                ANS = IIf(MsgBox("DO YOU WISH TO SAVE THIS RECORD ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
                If ANS = True Then Btnsave_Click(sender, e) Else BackToGrid()
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The method uses three separate Try blocks, so an error stops only the rest of its own block.
    ''' The first two swallow errors silently, and fields after a failing cell keep their previous
    ''' contents.
    ''' </summary>
    Private Sub ShowGoodsDetail()
        Try
            GDetTabID = DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value
            GoodsID = CInt(DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value)
            TxtGoodsNm.Text = DgGoodsDet.CurrentRow.Cells(DgGNAME.Name).Value
            LblGSTRate.Text = DgGoodsDet.CurrentRow.Cells(DgGSTRT.Name).Value
            TxtQTY.Text = DgGoodsDet.CurrentRow.Cells(DgQTY.Name).Value
            TxtRATE.Text = DgGoodsDet.CurrentRow.Cells(DgRATE.Name).Value
            TxtGTOTAL.Text = DgGoodsDet.CurrentRow.Cells(DgTOTAMT.Name).Value
            TxtIGST.Text = DgGoodsDet.CurrentRow.Cells(DgIGST.Name).Value
            TxtSGST.Text = DgGoodsDet.CurrentRow.Cells(DgSGST.Name).Value
            TxtCGST.Text = DgGoodsDet.CurrentRow.Cells(DgCGST.Name).Value
            TxtRCESS.Text = DgGoodsDet.CurrentRow.Cells(DgCess.Name).Value
            TxtAMOUNT.Text = DgGoodsDet.CurrentRow.Cells(DgTOTAL.Name).Value
            ' The unit is looked up in GGOODS by the goods id rather than taken from the grid.
            ' GoodsID went through CInt, so the query text receives a number.
            LblUnit.Text = GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & GoodsID, True)
            DtGDeldate.Text = DgGoodsDet.CurrentRow.Cells(DgGDelDate.Name).Value
            ' Appending an empty string turns a null remark into empty text.
            txtGRemark.Text = DgGoodsDet.CurrentRow.Cells(DgGRem.Name).Value & ""
        Catch
        End Try
        Try
            TxtGText1.Text = DgGoodsDet.CurrentRow.Cells(DgGTEXT1.Name).Value
            TxtGText2.Text = DgGoodsDet.CurrentRow.Cells(DgGTEXT2.Name).Value
            TxtGText3.Text = DgGoodsDet.CurrentRow.Cells(DgGTEXT3.Name).Value
            TxtGText4.Text = DgGoodsDet.CurrentRow.Cells(DgGTEXT4.Name).Value
            TxtGText5.Text = DgGoodsDet.CurrentRow.Cells(DgGTEXT5.Name).Value
            TxtGText6.Text = DgGoodsDet.CurrentRow.Cells(DgGTEXT6.Name).Value
            TxtGText7.Text = DgGoodsDet.CurrentRow.Cells(DgGTEXT7.Name).Value
            TxtGText8.Text = DgGoodsDet.CurrentRow.Cells(DgGTEXT8.Name).Value
            TxtGNum1.Text = DgGoodsDet.CurrentRow.Cells(DgGNUMBER1.Name).Value
            TxtGNum2.Text = DgGoodsDet.CurrentRow.Cells(DgGNUMBER2.Name).Value
            TxtGNum3.Text = DgGoodsDet.CurrentRow.Cells(DgGNUMBER3.Name).Value
            TxtGNum4.Text = DgGoodsDet.CurrentRow.Cells(DgGNUMBER4.Name).Value
            DtGDate1.Text = DgGoodsDet.CurrentRow.Cells(DgGDATE1.Name).Value
            DtGDate2.Text = DgGoodsDet.CurrentRow.Cells(DgGDATE2.Name).Value
        Catch : End Try
        Try
            ' Quantity detail is handled only for purchase and sale orders; other entry types
            ' leave DgQtyDet and QDetArr untouched.
            Select Case EntType
                Case OPTPURCHASEORDER, OPTSALEORDER
                    DgQtyDet.Rows.Clear() : QDetArr.Clear()
                    ' The packed value is a comma-separated list of date^quantity entries. For
                    ' example, "A^5,B^0,^3" keeps only A with 5, because an entry needs a
                    ' non-empty date and a non-zero quantity.
                    If Len(DgGoodsDet.CurrentRow.Cells(DgGQTYDET.Name).Value) > 0 Then
                        Dim ARRLIST = Split(DgGoodsDet.CurrentRow.Cells(DgGQTYDET.Name).Value, ",")
                        Dim ROWDET As String() = Nothing : Dim I As Integer = 0
                        For RID As Integer = 0 To ARRLIST.Length - 1
                            ' An entry without ^ has no second part, so ROWDET(1) raises an error.
                            ' Because And evaluates both sides, this happens even when the date is
                            ' empty, and the Catch ends the loop before DisableCtrlQ runs.
                            ROWDET = Split(ARRLIST(RID), "^")
                            If Len(ROWDET(0)) > 0 And Val(ROWDET(1)) <> 0 Then
                                QDetArr.Add(ROWDET(0) & "^" & ROWDET(1))
                                DgQtyDet.Rows.Add(1)
                                DgQtyDet.Item("DgCQDATESTR", I).Value = ROWDET(0)
                                ' Each row keeps the date text as given, next to the value
                                ' SetDateInSaveFormat returns for it.
                                DgQtyDet.Item("DgCqdate", I).Value = SetDateInSaveFormat(ROWDET(0))
                                DgQtyDet.Item("DgCQty", I).Value = ROWDET(1)
                                I = I + 1
                            End If
                        Next
                        ' Runs only when the packed value is non-empty and every entry parsed.
                        DisableCtrlQ()
                    End If
            End Select
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Fires on every cell entered, including moves within the same row, so the entry fields are
    ''' reloaded each time from the current row.
    ''' </summary>
    Private Sub DgGoodsDet_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgGoodsDet.CellEnter
        ShowGoodsDetail()
    End Sub

End Class
End Namespace
