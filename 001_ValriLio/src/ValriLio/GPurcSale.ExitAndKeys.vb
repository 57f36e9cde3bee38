' Handles keyboard and exit behaviour for the GPurcSale form. Many entry controls share one
' key-down handler that passes each key to Tool.ContKyDwn. The exit buttons dismiss the first
' visible sub-panel through its own back handler, ask whether to save an open entry panel, and
' otherwise close the form. Keys on the list grid total a column, open a record for changes,
' toggle a row's mark or start a payment.
Imports mySWTOOL

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every listed control, passing the sender and key code through unchanged.
    ''' </summary>
    Private Sub CboTRADACC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSADD1.KeyDown, cboScity.KeyDown, CboInvType.KeyDown, CboBTYPE.KeyDown, CboAPRate.KeyDown, CboTAXES1.KeyDown, CboGoodsYN.KeyDown, chkDBManual.KeyDown, TxtSAREA.KeyDown, CboDReason.KeyDown, CboCategory.KeyDown, CboSState.KeyDown, CboTCSSect.KeyDown, cboRndType.KeyDown, ChkSec7.KeyDown, CboTDSSect.KeyDown, ChkPCash.KeyDown, RdSaleInv.KeyDown, RdPurcInv.KeyDown, CboExpFormat.KeyDown, CboITC.KeyDown, ChkShipAddr.KeyDown, ChkChSame.KeyDown, ChkEditTrdAgt.KeyDown
        Tool.ContKyDwn(sender, e.KeyCode)
    End Sub
    Private Sub btn_exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_exit.Click, BtnExit.Click
        ' Only the first visible panel in this chain is acted on, so order sets priority. For
        ' example, with PnlGoods and PnlEntry both visible, only btnGoodsBack_Click runs and the
        ' entry panel stays open.
        If PnlAInterest.Visible Then
            PnlAInterest.Visible = False
        ElseIf PnlBatchHelp.Visible Then
            BtnBacthBack_Click(sender, e)
        ElseIf PnlParty.Visible Then
            BtnPMBack_Click(sender, e)
        ElseIf PnlJWOutGdet.Visible Then
            BtnJWGDetBack_Click(sender, e)
        ElseIf PnlGoods.Visible Then
            btnGoodsBack_Click(sender, e)
        ElseIf PnlGPurcInv.Visible Then
            BtnGPurcInvBack_Click(sender, e)
        ElseIf PnlViewRem.Visible Then
            BtnRemBack_Click(sender, e)
        ElseIf PnlClrDetail.Visible And PnlClrDetEntry.Enabled Then
            BtnBackClrDetEnt_Click(sender, e)
        ElseIf PnlClrDetail.Visible And PnlClrDetGrid.Enabled Then
            BtnBackClrDetGrid_Click(sender, e)
        ElseIf PnlOrder1.Visible Then
            BtnBackOrder_Click(sender, e)
        ElseIf PnlGoodEntry.Visible Then
            BTNGBACK_Click(sender, e)
        ElseIf PnlCourierDet.Visible Then
            BtnCBack_Click(sender, e)
        ElseIf PnlShipDet.Visible Then
            BtnShipBack_Click(sender, e)
        ElseIf PnlJWDetail.Visible Then
            BtnOJWDetBack_Click(sender, e)
        ElseIf PnlEntry.Visible Then
            Dim bd As Boolean = True
            ' Yes saves through BTNSAVE_Click and No returns to the grid, so the first value of bd
            ' is never used.
            bd = IIf(MsgBox("DO YOU WISH TO SAVE THIS RECORD ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
            If bd Then
                BTNSAVE_Click(sender, e)
            Else
                BackToGrid()
            End If
        Else
            Close()
        End If
    End Sub
    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        ' With an empty grid, every key is ignored.
        If DGrdLst.Rows.Count <= 0 Then Exit Sub
        If (e.Alt And (e.KeyCode = Keys.F7)) Then
            ' The column total is not offered when Tool.IsGARROLINAccountant is true.
            If Not Tool.IsGARROLINAccountant Then
                Dim ntot As Double = 0, intCnt As Integer = 0
                Try
                    For intCnt = 0 To DGrdLst.RowCount - 1
                        ' DBNull cells are skipped, and Val reads only a leading number, so "12.5"
                        ' and "abc" add up to 12.5. Any error ends the total with no message.
                        If Not IsDBNull(DGrdLst.Item(DGrdLst.CurrentCell.ColumnIndex, intCnt).Value) Then ntot = ntot + Val(DGrdLst.Item(DGrdLst.CurrentCell.ColumnIndex, intCnt).Value)
                    Next
                    MsgBox("TOTAL OF " + DGrdLst.Columns(DGrdLst.CurrentCell.ColumnIndex).HeaderText + " : " & ntot)
                Catch
                End Try
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            If BtnMod.Enabled = True Then
                ' Marking the key handled stops the grid's own Enter move to the next row.
                e.Handled = True
                btnMod_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Tab Then
            ' A Tab on the mark column moves selection to the status cell, then flips the current
            ' row's mark instead of moving focus.
            If DGrdLst.CurrentCell.ColumnIndex = DGrdLst.Columns(DgMARK.Name).Index Then DGrdLst.CurrentRow.Cells(DgStatusStr.Name).Selected = True
            DGrdLst.CurrentRow.Cells(DgMARK.Name).Value = Not (DGrdLst.CurrentRow.Cells(DgMARK.Name).Value)
            e.Handled = True
        ElseIf e.KeyCode = Keys.Space Then
            If BtnPayment.Enabled = True Then BtnPayment_Click(sender, e)
        End If
    End Sub
End Class
End Namespace
