' Restores the parent MDI menu when the form closes and maps keyboard shortcuts onto the form's
' buttons. Function keys go to the list buttons while Pnlgrid is enabled, and otherwise to the
' goods-entry buttons while PnlEntry is visible. A handler runs only when its button is enabled.
Namespace ValriLio
Partial Public Class GDelChal
    Inherits System.Windows.Forms.Form

#Region "GLOBAL DECELERATION"

#End Region

#Region "FORMS RELATED CONTROL"
    ''' <summary>
    ''' Shows ToolStrip2 and opens the GST drop-down before selecting an item in it. OutwardFlag
    ''' picks the outward or the purchase challan entry.
    ''' </summary>
    Private Sub GDelChal_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MDISAcc.ToolStrip2.Visible = True
        My.Forms.MDISAcc.ToolStripGST.ShowDropDown()
        If OutwardFlag Then
            My.Forms.MDISAcc.DELIVERYCHALLANToolStripMenuItem.Select()
        Else
            My.Forms.MDISAcc.DELIVERYCHALLANPURCHASEToolStripMenuItem.Select()
        End If
    End Sub
    Private Sub GDelChal_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2, F3 and F4 follow the same pattern. F3 and F4 also require at least one row in the
        ' grid they act on.
        If e.KeyCode = Keys.F2 Then
            If Pnlgrid.Enabled Then
                If BtnNew.Enabled Then BtnNew_Click(sender, e)
            Else
                If PnlEntry.Visible Then
                    If BtnGNew.Enabled Then BtnGNew_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If Pnlgrid.Enabled Then
                If DGrdLst.Rows.Count > 0 And BtnMod.Enabled Then BtnMod_Click(sender, e)
            Else
                If PnlEntry.Visible Then
                    If DgGoodsDet.Rows.Count > 0 And BtnGMod.Enabled Then BtnGMod_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If Pnlgrid.Enabled Then
                If DGrdLst.Rows.Count > 0 And BtnRem.Enabled Then BtnRem_Click(sender, e)
            Else
                If PnlEntry.Visible Then
                    If DgGoodsDet.Rows.Count > 0 And BtnGRem.Enabled Then BtnGRem_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            If PnlEntry.Visible And BtnGSave.Enabled Then BtnGSave_Click(sender, e)
        ElseIf e.KeyCode = Keys.F8 Then
            If Pnlgrid.Enabled Then
                If DGrdLst.Rows.Count > 0 And BtnPrnt.Enabled Then BtnPrnt.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If Pnlgrid.Enabled Then
                If Pnlgrid.Enabled Then BtnQry.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            If PnlEntry.Visible Then Btnsave_Click(sender, e)
        ElseIf (e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4)) Then
            ' Marks the key as handled before exiting, so it is not processed further.
            e.Handled = True
            btn_exit_Click(sender, e)
        ElseIf e.Control And e.KeyCode = Keys.R And PnlEntry.Visible And TxtREMARK1.Enabled Then
            TxtREMARK1.Focus()
        End If
    End Sub
#End Region

End Class
End Namespace
