' Handles closing and keyboard shortcuts for the cash book form. Closing restores the main
' window's second toolstrip and, when Tool.ShButton is off, reopens the transactions menu with the
' cash received or cash paid item selected. The key handler routes function keys, Escape, Alt+F4
' and Ctrl+R to the form's existing button handlers, so a key's effect depends on which panel is
' showing.
Imports System.Data.OleDb
Imports myGTOOL.Utility.Const
Imports mySWTOOL.melraRel
Imports myGTOOL.Utility
Imports mySWTOOL.Calculate
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports WV = myGTOOL.Utility.Validate
Imports Excel = Microsoft.Office.Interop.Excel

Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form


    Private Sub CBook_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If CloseMe Then
            ' Clearing the flag here means that by the next check CloseMe is always False, so that
            ' block depends only on Tool.ShButton.
            CloseMe = False
            If QuickEntry Then QuickEntry = False
            MDISAcc.ToolStrip2.Visible = True
        End If

        If Not Tool.ShButton And Not CloseMe Then
            MDISAcc.ToolStrip2.Visible = True
            MDISAcc.toolstripTransactions.ShowDropDown()
            ' Only BPAYSLIP_CRECEIVED selects cash received; any other OptionFlag value selects
            ' cash paid.
            If OptionFlag = Transactions.BPAYSLIP_CRECEIVED Then
                MDISAcc.CASHRECEIVEDToolStripMenuItem.Select()
            Else
                MDISAcc.CASHPAIDToolStripMenuItem.Select()
            End If
        End If
    End Sub


    Private Sub CBook_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.Alt = True And TxtREMARK.Focused Then e.Handled = True
        ' The party-panel F2 and F3 branches come first, so they take the key before the general
        ' New and Modify branches can.
        If e.KeyCode = Keys.F2 And PnlParty.Visible And BtnPNew.Enabled And BtnPNew.Visible Then
            BtnPNew_Click(sender, e)
        ElseIf e.KeyCode = Keys.F3 And PnlParty.Visible = True And BtnPMod.Enabled And BtnPMod.Visible Then
            BtnPMod_Click(sender, e)
        ElseIf e.KeyCode = Keys.F2 And BtnNew.Enabled And BtnNew.Visible Then
            BTNNEW_Click(sender, e)
        ElseIf e.KeyCode = Keys.F3 Then
            If pnlEntrMain.Visible = True Then
                If btnPartyAddress.Visible And Not PnlAddDet.Visible Then
                    btnPartyAddress_Click(sender, e)
                End If
            ElseIf BtnMod.Visible = True Then
                If DGrdLst.Rows.Count > 0 And BtnMod.Enabled Then
                    btnMod_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt And BtnRem.Visible Then
            If DGrdLst.Rows.Count > 0 And BtnRem.Enabled Then
                btnRem_Click(sender, e)
            End If
        ElseIf e.Alt = False And e.KeyCode = Keys.F7 And BtnPrintRec.Visible And BtnPrintRec.Enabled Then
            BtnPrintRec_Click(sender, e)
        ElseIf e.KeyCode = Keys.F8 And BtnPrnt.Visible Then
            If PnlGrid.Enabled Then
                BtnPrnt.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F9 And BtnQry.Visible Then
            If PnlGrid.Enabled Then
                BtnQry.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            If PnlCashEntry.Visible Then
                BTNSAVE_Click(sender, e)
            Else
                If PnlGrid.Enabled Then
                    btn_exit_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
            e.Handled = True
            If PnlAddDet.Visible = True Then
                btnPartyAdrBack_Click(sender, e)
            ElseIf PnlTDet.Visible Then
                BtnTBack_Click(sender, e)
            ElseIf pnlInvoice.Visible Then
                btnExitInvoice_Click(sender, e)
            ElseIf PnlCashEntry.Visible = True Then
                BTNBACK_Click(sender, e)
            ElseIf PnlGrid.Enabled = True Then
                btn_exit_Click(sender, e)
            ElseIf PnlParty.Visible = True Then
                Call BtnPartyBack_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            If PnlGrid.Enabled Then
                ChkAll.Checked = Not ChkAll.Checked
            End If
        ElseIf e.Control And e.KeyCode = Keys.R And PnlCashEntry.Visible = True And TxtREMARK.Enabled Then
            TxtREMARK.Focus()
        End If
    End Sub


End Class
End Namespace
