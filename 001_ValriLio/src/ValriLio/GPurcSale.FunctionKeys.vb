' Maps function keys and a few Alt and Ctrl shortcuts on the purchase/sale form to the same
' handlers its buttons use, choosing a target by which panel is currently visible or enabled. Each
' key is tested in one ElseIf chain, so only the first matching branch runs per key press. Most
' actions also require the target button to be enabled and, for modify or remove, the relevant
' grid to have rows. Alt+F11 additionally writes to the database to restore a cancelled invoice,
' using the table name held in PSTbName.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Name of the table that the Alt+F11 recall UPDATE targets; it is concatenated directly into
    ''' the SQL text.
    ''' </summary>
    Dim PSTbName As String

    Private Sub GPurcSale_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        With Me
            ' This only marks the event handled and does not return, so the key still falls
            ' through to the shortcut checks below.
            If e.Alt And TxtREMARK1.Focused = True Then e.Handled = True
            If e.KeyCode = Keys.F1 And PnlCourierDet.Visible = True Then
                e.Handled = True
                Call BtnCourierF1_Click(sender, e)
            ElseIf e.KeyCode = Keys.F2 Then
                ' Panel priority for F2 is party master, then the list grid, then the entry panel,
                ' then the clearing grid; the first one that qualifies receives New even if others
                ' are also showing.
                If PnlParty.Visible = True Then
                    If BtnPMNew.Enabled = True Then Call BtnPMNew_Click(sender, e)
                ElseIf Pnlgrid.Enabled = True Then
                    If BtnNew.Enabled = True Then Call .BTNNEW_Click(sender, e)
                ElseIf PnlEntry.Visible = True Then
                    If BtnGNew.Enabled = True Then Call .BTNGNEW_Click(sender, e)
                ElseIf PnlClrDetGrid.Enabled = True Then
                    If BtnClrNew.Enabled = True Then Call BtnClrNew_Click(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F3 Then
                If PnlParty.Visible = True Then
                    ' Modify is offered only when the panel's grid has at least one row, so F3 on
                    ' an empty grid does nothing.
                    If DgPartyMast.Rows.Count > 0 And BtnPMMod.Enabled = True Then Call BtnPMMod_Click(sender, e)
                ElseIf Pnlgrid.Enabled = True Then
                    If DGrdLst.Rows.Count > 0 And BtnMod.Enabled = True Then Call .btnMod_Click(sender, e)
                ElseIf PnlEntry.Visible = True Then
                    If DgGoodsDet.Rows.Count > 0 And BtnGMod.Enabled = True Then Call .btnGMod_Click(sender, e)
                ElseIf PnlClrDetGrid.Enabled = True Then
                    If DgIPaid.Rows.Count > 0 And BtnClrMod.Enabled = True Then Call BtnClrMod_Click(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
                If Pnlgrid.Enabled = True Then
                    If DGrdLst.Rows.Count > 0 And BtnRem.Enabled = True Then Call .btnRem_Click(sender, e)
                ElseIf PnlEntry.Visible = True Then
                    If DgGoodsDet.Rows.Count > 0 And BtnGRem.Enabled = True Then Call .btnGRem_Click(sender, e)
                ElseIf PnlClrDetGrid.Enabled = True Then
                    If DgIPaid.Rows.Count > 0 And BtnClrRem.Enabled = True Then Call BtnClrRem_Click(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F5 And BtnPrintInv.Visible = True And BtnPrintInv.Enabled = True Then
                Call BtnPrintInv_Click(sender, e)
            ElseIf e.KeyCode = Keys.F8 Then
                ' F8 prefers the goods other-details popup while a goods line is being entered;
                ' otherwise it prints from the invoice list.
                If PnlGoodEntry.Visible = True And BtnGOtherDet.Visible = True Then
                    Call BtnGOtherDet_Click(sender, e)
                Else
                    If Pnlgrid.Enabled = True Then
                        If DGrdLst.Rows.Count > 0 And BtnPrnt.Enabled = True Then Call BtnPrnt.PerformClick()
                    End If
                End If
            ElseIf e.KeyCode = Keys.F7 Then
                If PnlGoodEntry.Visible = True And BtnLotDet.Visible = True Then
                    Call BtnLotDet_Click(sender, e)
                Else
                    ' When the lot-details button is not showing, F7 on the entry panel opens the
                    ' additional list instead.
                    If PnlEntry.Visible = True Then Call BtnAddLs_Click(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F9 Then
                If Pnlgrid.Enabled = True Then
                    If Pnlgrid.Enabled = True Then Call BtnQry.PerformClick()
                End If
            ElseIf e.KeyCode = Keys.F10 Then
                ' F10 saves or goes back in whichever sub-panel is checked first. For example, if
                ' PnlGoodEntry and PnlEntry are both visible, only the goods-line save runs, not
                ' the whole bill save.
                If PnlGDComm.Visible = True Then
                    If PnlGDCommEnt.Enabled = True Then Call BtnGdCommSave_Click(sender, e) Else Call BtnGdCommExit_Click(sender, e)
                ElseIf PnlQDet.Visible = True Then
                    If PnlLEntry.Enabled = True Then Call BtnLSave_Click(sender, e) Else Call BtnQdetBack_Click(sender, e)
                ElseIf PnlViewRem.Visible = True Then
                    Call BtnRemBack_Click(sender, e)
                ElseIf PnlClrDetEntry.Visible = True And PnlClrDetEntry.Enabled = True Then
                    Call BtnClrDetSave_Click(sender, e)
                ElseIf PnlGoodEntry.Visible = True Then
                    Call BTNGSAVE_Click(sender, e)
                ElseIf PnlCourierDet.Visible = True Then
                    Call BtnCSave_Click(sender, e)
                ElseIf PnlShipDet.Visible = True Then
                    Call BtnShipBack_Click(sender, e)
                ElseIf PnlJWDetail.Visible = True Then
                    Call BtnOJWDetBack_Click(sender, e)
                ElseIf PnlAddLs.Visible = True Then
                    Call BtnALBack_Click(sender, e)
                ElseIf PnlEntry.Visible = True Then
                    Call .BTNSAVE_Click(sender, e)
                End If
            ElseIf e.Alt = True And e.KeyCode = Keys.F11 And Pnlgrid.Visible = True Then
                If Not IsNothing(DGrdLst.CurrentRow) Then
                    ' A value of "Y" in the cancel-flag column marks a cancelled invoice; other
                    ' rows are left untouched.
                    If DGrdLst.CurrentRow.Cells(DgCan.Name).Value = "Y" Then

                        Dim BillQ = MsgBox("Do you wish to recall this cancelled Invoice ?" & vbCrLf & vbCrLf _
                                           & vbCrLf & "Invoice No. : " & DGrdLst.CurrentRow.Cells(DgBILL.Name).Value _
                                           & vbCrLf & "Date : " & DGrdLst.CurrentRow.Cells(DDgDATE.Name).Value _
                                           & vbCrLf & "Party : " & DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value _
                                           & vbCrLf & "Amount : " & DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value _
                                           , MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical, "RECALL CANCELLED INVOICE")

                        If BillQ = MsgBoxResult.Yes Then
                            ' Clears the cancel flag for the invoice's serial number, then
                            ' restores the bill cell's white background, which is used as the
                            ' cancelled highlight.
                            Tool.DBQuery(Tool.structY.Con, "UPDATE " & PSTbName & " SET CNCLFLG = 'N' WHERE SRNO = " _
                                                 & DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value, True, True, "")

                            DGrdLst.CurrentRow.Cells(DgBILL.Name).Style.BackColor = Color.White
                            MsgBox("Cancelled Invoice recalled successfully ...", MsgBoxStyle.Information)
                        End If
                    End If
                End If
            ElseIf e.KeyCode = Keys.F11 Then
                Call btnSwitch_Click(sender, e)
            ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
                e.Handled = True
                ' Escape first closes the clearing-details panel, then leaves the goods grid via
                ' switch, and only otherwise exits the form.
                If PnlClrDet.Visible = True Then
                    Call BtnClrBank_Click(sender, e)
                ElseIf DgGoodsDet.Focused = True Then
                    Call btnSwitch_Click(sender, e)

                Else
                    Call .btn_exit_Click(sender, e)
                End If
            ElseIf e.Control = True And e.KeyCode = Keys.R And PnlEntry.Visible = True Then
                e.Handled = True
                ' The header remark takes precedence over the goods remark when both are enabled.
                If TxtREMARK1.Enabled Then
                    TxtREMARK1.Focus()

                ElseIf txtGRemark.Enabled = True Then
                    txtGRemark.Focus()

                End If

            ElseIf e.Control = True And e.Alt = True And e.KeyCode = Keys.R And Pnlgrid.Visible = True Then
                e.Handled = True
                ' Reached only when the list grid is visible and the entry panel is not, because
                ' of the Ctrl+R branch above.
                Call RectifyWholeBillNo()
            End If
        End With

    End Sub

End Class

End Namespace
