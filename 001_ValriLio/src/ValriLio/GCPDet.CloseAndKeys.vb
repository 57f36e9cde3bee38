' Handles closing this form and its keyboard shortcuts. On close, it shows the MDI parent's second
' toolbar again, then opens a dropdown menu there and selects an item in it. The shared flags
' GarmFlag and NewEntFlag decide which item is selected. While the form is open, function keys are
' sent to the existing button click handlers. The target button depends on which panel is visible
' or enabled and which grid has focus, and a shortcut fires only if that button is enabled.
Namespace ValriLio
Partial Public Class GCPDet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each parent menu is opened with ShowDropDown before Select is called on the item. GarmFlag
    ''' picks the manufacturing branch; otherwise NewEntFlag chooses between the vertical and
    ''' horizontal entry items.
    ''' </summary>
    Private Sub GCPDet_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        If GarmFlag Then
            MDISAcc.tGarment.ShowDropDown()
            MDISAcc.MANUFACTURINGToolStripMenuItem.Select()
        Else
            MDISAcc.ToolStripGST.ShowDropDown()
            MDISAcc.GOODSCONSUMPTIONDETAILToolStripMenuItem.ShowDropDown()
            If NewEntFlag Then
                MDISAcc.VERTICALENTRYToolStripMenuItem.Select()
            Else
                MDISAcc.HORIZONTALENTRYToolStripMenuItem.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each key checks the panels in a fixed order and acts only on the first match. The list panel
    ''' Pnlgrid wins whenever it is visible, and the consumption and product grids count only when
    ''' they have focus, so one key press never reaches two buttons.
    ''' </summary>
    Private Sub GCPDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            If Pnlgrid.Visible = True Then
                If BtnNew.Enabled = True Then
                    BtnNew_Click(sender, e)
                End If
            ElseIf PnlConsGrid.Enabled = True And DgConsDet.Focused = True Then
                If BtnGNew.Enabled = True Then
                    BtnGNew_Click(sender, e)
                End If
            ElseIf PnlProdGrid.Enabled = True And DgProdGrid.Focused = True Then
                If BtnPNew.Enabled = True Then
                    BtnPNew_Click(sender, e)
                End If
            ElseIf PnlNEntry.Visible = True And PnlNGdGrid.Enabled = True Then
                If BtnNNew.Enabled = True Then
                    BtnNNew_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            ' Modify and remove, on F3 and F4, also need at least one row in the matching grid, so
            ' they do nothing on an empty list.
            If Pnlgrid.Visible = True Then
                If DGrdLst.Rows.Count > 0 And BtnMod.Enabled = True Then
                    If BtnMod.Enabled = True Then
                        BtnMod_Click(sender, e)
                    End If
                End If
            ElseIf PnlConsGrid.Enabled = True And DgConsDet.Focused = True Then
                If DgConsDet.Rows.Count > 0 And BtnGMod.Enabled = True Then
                    BtnGMod_Click(sender, e)
                End If
            ElseIf PnlProdGrid.Enabled = True And DgProdGrid.Focused = True Then
                If DgProdGrid.Rows.Count > 0 And BtnPMod.Enabled = True Then
                    BtnPMod_Click(sender, e)
                End If
            ElseIf PnlNEntry.Visible = True And PnlNGdGrid.Enabled = True Then
                If DgNGrid.Rows.Count > 0 And BtnNMod.Enabled = True Then
                    BtnNMod_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If Pnlgrid.Visible = True Then
                If DGrdLst.Rows.Count > 0 And BtnRem.Enabled = True Then
                    BtnRem_Click(sender, e)
                End If
            ElseIf PnlConsGrid.Enabled = True And DgConsDet.Focused = True Then
                If DgConsDet.Rows.Count > 0 And BtnGRem.Enabled = True Then
                    BtnGRem_Click(sender, e)
                End If
            ElseIf PnlProdGrid.Enabled = True And DgProdGrid.Focused = True Then
                If DgProdGrid.Rows.Count > 0 And BtnPRem.Enabled = True Then
                    BtnPRem_Click(sender, e)
                End If
            ElseIf PnlNEntry.Visible = True And PnlNGdGrid.Enabled = True Then
                If DgNGrid.Rows.Count > 0 And BtnNRem.Enabled = True Then
                    BtnNRem_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            ' F5 saves whichever entry panel is enabled, checking the consumption panel before the
            ' product panel.
            If PnlConsEnt.Enabled = True And BtnGSave.Enabled = True Then
                BtnGSave_Click(sender, e)
            ElseIf PnlProdEnt.Enabled = True And BtnPGSave.Enabled = True Then
                BtnPGSave_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F7 Then
            ' F7 opens lot details only while the goods entry panel is shown and the lot entry
            ' panel is not yet visible.
            If PnlNGdEntry.Visible = True And PnlLEntry.Visible = False Then
                BtnLotDet_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 exits from PnlEntry. In the quantity detail view it saves the lot if lot entry
            ' is enabled, otherwise it goes back. Failing both, it adds the current goods line or
            ' saves the whole entry.
            If PnlEntry.Visible = True Then
                btn_exit_Click(sender, e)
            ElseIf PnlNEntry.Visible = True And PnlQDet.Visible = True Then
                If PnlLEntry.Enabled = True Then
                    BtnLSave_Click(sender, e)
                Else
                    BtnQdetBack_Click(sender, e)
                End If
            ElseIf PnlNEntry.Visible = True And BtnNSave.Enabled = True Then
                If PnlNGdEntry.Visible = True Then
                    BtnNAdd_Click(sender, e)
                Else
                    BtnNSave_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub
End Class
End Namespace
