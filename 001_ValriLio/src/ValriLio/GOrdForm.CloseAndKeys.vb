' Keyboard shortcuts and closing behaviour for an order-entry form that handles quotations, sale
' orders and purchase orders. KeyDown maps function keys to the same click handlers the buttons
' use. It picks the handler from whichever panel is visible or enabled, so one key acts on the
' party, goods, list or entry view in turn. On close, the form hands control back to the parent
' MDI window, showing its toolbar again and selecting the menu item that matches EntType.
Namespace ValriLio
Partial Public Class GOrdForm
    Inherits System.Windows.Forms.Form

    Private Sub GOrdForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.ToolStripGST.ShowDropDown()
        ' A menu item is selected only for the three listed entry types; any other EntType leaves
        ' the GST dropdown open with nothing selected.
        If EntType = OPTQUOTATION Then MDISAcc.QUATATIONToolStripMenuItem.Select() _
                                      Else If EntType = OPTSALEORDER Then MDISAcc.SALEToolStripMenuItem.Select() _
                                   Else If EntType = OPTPURCHASEORDER Then MDISAcc.PURCHASEToolStripMenuItem1.Select()
    End Sub

    Private Sub GOrdForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Panels are checked in a fixed priority of party, goods header, list grid, then entry, so
        ' the earliest match wins when several are showing; F3 follows the same order, while F4
        ' starts at the grid.
        If e.KeyCode = Keys.F2 Then
            If PnlParty.Visible = True Then
                BtnPNew_Click(sender, e)
            ElseIf PnlGoodsH.Visible = True Then
                BtnGoodsNew_Click(sender, e)
            ElseIf Pnlgrid.Enabled = True Then
                If BtnNew.Enabled = True Then BtnNew_Click(sender, e)
            ElseIf PnlEntry.Visible = True Then
                If PnlQtyDet.Visible = True Then
                    If BtnQNew.Enabled = True Then BtnQNew_Click(sender, e)
                Else
                    If BtnGNew.Enabled = True Then BtnGNew_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If PnlParty.Visible = True Then
                BtnPMod_Click(sender, e)
            ElseIf PnlGoodsH.Visible = True Then
                BtnGoodsModify_Click(sender, e)
            ElseIf Pnlgrid.Enabled = True Then
                ' Modify and remove need at least one row; And does not short-circuit, so both
                ' sides are always evaluated.
                If DGrdLst.Rows.Count > 0 And BtnMod.Enabled = True Then BtnMod_Click(sender, e)
            ElseIf PnlEntry.Visible = True Then
                If PnlQtyDet.Visible = True Then
                    If DgQtyDet.Rows.Count > 0 And BtnQMod.Enabled = True Then BtnQMod_Click(sender, e)
                Else
                    If DgGoodsDet.Rows.Count > 0 And BtnGMod.Enabled Then BtnGMod_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If Pnlgrid.Enabled = True Then
                If DGrdLst.Rows.Count > 0 And BtnRem.Enabled = True Then BtnRem_Click(sender, e)
            ElseIf PnlEntry.Visible = True Then
                If PnlQtyDet.Visible = True Then
                    If DgQtyDet.Rows.Count > 0 And BtnQRem.Enabled Then BtnQRem_Click(sender, e)
                Else
                    If DgGoodsDet.Rows.Count > 0 And BtnGRem.Enabled Then BtnGRem_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            If PnlEntry.Visible = True And BtnGSave.Enabled = True Then BtnGSave_Click(sender, e)
        ElseIf e.KeyCode = Keys.F8 Then
            If Pnlgrid.Enabled = True Then
                If DGrdLst.Rows.Count > 0 And BtnPrnt.Enabled = True Then BtnPrnt.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If Pnlgrid.Enabled = True Then
                If Pnlgrid.Enabled = True Then BtnQry.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' In the entry panel, F10 first backs out of whichever sub-panel is open; only when
            ' none is open does it save the whole entry.
            If PnlQtyEntry.Visible = True And PnlQtyEntry.Enabled = True Then
                BtnQdetSave_Click(sender, e)
            ElseIf PnlEntry.Visible = True Then
                If PnlConDet.Visible = True Then
                    BtnConBack_Click(sender, e)
                ElseIf PnlViewRem.Visible = True Then
                    BtnViewRem_Click(sender, e)
                ElseIf PnlOthDet.Visible = True Then
                    BtnOthBack_Click(sender, e)
                ElseIf PnlAddLs.Visible = True Then
                    BtnALBack_Click(sender, e)
                Else
                    Btnsave_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            btn_exit_Click(sender, e)
        ElseIf (e.Control) And (e.KeyCode = Keys.R) Then
            ' Ctrl+R jumps to the first remark field only while that field can take input.
            If PnlEntry.Visible = True And TxtREMARK1.Enabled = True Then TxtREMARK1.Focus()
        End If

    End Sub

End Class
End Namespace
