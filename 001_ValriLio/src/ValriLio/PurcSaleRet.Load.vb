' A Windows form that lists and edits purchase-return or sales-return vouchers, switching between
' the two by OptionFlag. The load handler sets the table name, goods-detail filter and lookup
' sources for the current mode, then fills the voucher list. The key handler maps F2–F11, Escape
' and Alt+F4 onto the same handlers as the on-screen buttons, choosing the list or goods-detail
' buttons by which panel is enabled or visible. The Back handler resets the shared record IDs and
' returns to the list, and closing restores the main window's toolbar and menu.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports ValriLio.Transactions
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class PurcSaleRet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows ToolStrip2 again, and when ShButton is False reopens the maintenance dropdown with the
    ''' return item matching OptionFlag selected.
    ''' </summary>
    Private Sub PurcSaleRet_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        If ShButton = False And MDISAcc.toolstripMaintenance.Available Then 'FROM VCH ENTRY WINDOW; a GST year hides the menu
            MDISAcc.toolstripMaintenance.ShowDropDown()
            If OptionFlag = T_PURCHASERETURN Then
                MDISAcc.PURCHASERETURNToolStripMenuItem.Select()
            Else
                MDISAcc.SALESRETURNToolStripMenuItem.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each shortcut checks the target button's Enabled state first, so a key never runs an action
    ''' the screen has disabled.
    ''' </summary>
    Private Sub PurcSaleRet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then 'NEW BUTTON
            If Pnlgrid.Enabled = True Then
                If BtnNew.Enabled = True Then
                    BTNNEW_Click(sender, e)
                End If
            ElseIf PnlEntry.Visible = True And PnlGoodGrid.Enabled = True Then
                If BtnGNew.Enabled = True Then
                    BTNGNEW_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F3 Then 'MODIFY BUTTON
            If Pnlgrid.Enabled = True Then
                ' Modify, delete and print also need at least one row in the grid.
                If DGrdLst.Rows.Count > 0 And BtnMod.Enabled = True Then
                    btnMod_Click(sender, e)
                End If
            ElseIf PnlEntry.Visible = True And PnlGoodGrid.Enabled = True Then
                If DgGoodsDet.Rows.Count > 0 And BtnGMod.Enabled = True Then
                    btnGMod_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then 'DELETE BUTTON
            If Pnlgrid.Enabled = True Then
                If DGrdLst.Rows.Count > 0 And BtnRem.Enabled = True Then
                    btnRem_Click(sender, e)
                End If
            ElseIf PnlEntry.Visible = True And PnlGoodGrid.Enabled = True Then
                If DgGoodsDet.Rows.Count > 0 And BtnGRem.Enabled = True Then
                    btnGRem_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F8 Then 'BtnPrnt
            If Pnlgrid.Enabled = True Then
                If DGrdLst.Rows.Count > 0 And BtnPrnt.Enabled = True Then
                    BtnPrnt.PerformClick()
                End If
            ElseIf PnlEntry.Visible = True And PnlGoodGrid.Enabled = True Then
                If DgGoodsDet.Rows.Count > 0 And BtnGPrnt.Enabled = True Then
                    BtnGPrnt.PerformClick()
                End If
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If Pnlgrid.Enabled = True Then
                If Pnlgrid.Enabled = True Then
                    BtnQry.PerformClick()
                End If
            ElseIf PnlGoodGrid.Visible = True And PnlGoodGrid.Enabled = True Then
                BtnGQry.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 saves the innermost open panel (goods entry, then voucher entry) and exits only
            ' when neither is showing.
            If PnlGoodEntry.Visible = True Then
                BTNGSAVE_Click(sender, e)
            ElseIf PnlEntry.Visible = True Then
                BTNSAVE_Click(sender, e)
            Else
                btn_exit_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            If PnlEntry.Visible Then ChkGoods.Checked = Not ChkGoods.Checked
        ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub PurcSaleRet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is configured and is shown only once the list is
            ' filled.
            Me.Hide()
            SetFrmLocation(Me)
            ' For any other OptionFlag the title, table name and column headers keep the values
            ' they already have.
            If OptionFlag = T_SALESRETURN Then
                LblTitle.Text = "SALES RETURN INVOICE"
                PSTbName = "SRET"
                DgTRADACC.HeaderText = "Sales Return A/c"
                DgTRADENM.HeaderText = "Sales Return A/c"
                DgPARTYNM.HeaderText = "Customer"
                LblPREFNO.Visible = True : TxtPREFNO.Visible = True
                DgGPREFNO.Visible = True
            End If
            ' Purchase return gives RET_PURC and G_OUT, and every other flag gives RET_SALE and
            ' G_IN.
            GFlag = IIf((OptionFlag = T_PURCHASERETURN), RET_PURC, RET_SALE)
            GType = IIf((OptionFlag = T_PURCHASERETURN), G_OUT, G_IN)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            cmdstr = "SELECT * FROM " & PSTbName
            ' Restricting GOODDET to GFlag keeps the goods lines of the other return kind out of
            ' this form.
            Gcmdstr = "SELECT * FROM GOODDET WHERE FLAG = " & GFlag
            ' Voucher and account data come from the year database under YEARPATH, while goods
            ' lookups read from COMPPATH.
            Pnlgrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            Pnlgrid.DbPassword = RegTool.MstrPswd
            TxtTradAcNm.DbSourcePath = YEARPATH
            ' The trade-account lookup is filtered by the return type itself, and the party lookup
            ' by supplier or customer.
            TxtTradAcNm.DbCondition = " TYPE = " & IIf(OptionFlag = T_PURCHASERETURN, T_PURCHASERETURN, T_SALESRETURN)
            TxtPartyNm.DbSourcePath = YEARPATH
            TxtPartyNm.DbCondition = " TYPE = " & IIf(OptionFlag = T_PURCHASERETURN, T_SUPPLIER, T_CUSTOMER)
            TxtAgentNm.DbSourcePath = YEARPATH
            TxtGoodsNm.DbSourcePath = COMPPATH
            TxtPartyNm.DbFieldNames = {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
            ' Widths scale with DGCELLWIDTHRATIO, so a ratio of 1.2 turns 250 into 300. TYPE and
            ' SRNO get width 1, which keeps them in the lookup row while leaving them almost
            ' invisible.
            TxtPartyNm.DbFieldWidth = {CInt(250 * DGCELLWIDTHRATIO), CInt(75 * DGCELLWIDTHRATIO), CInt(80 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), 1, 1}
            TxtPartyNm.DbGridHeadText = {"A/C NAME", "A/C TYPE", "BALANCE", "AREA", "TYPEID", "SRNO"}
            TxtAgentNm.DbFieldNames = {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
            TxtAgentNm.DbFieldWidth = {CInt(250 * DGCELLWIDTHRATIO), CInt(75 * DGCELLWIDTHRATIO), CInt(80 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), 1, 1}
            TxtAgentNm.DbGridHeadText = {"A/C NAME", "A/C TYPE", "BALANCE", "AREA", "TYPEID", "SRNO"}
            TxtTradAcNm.DbFieldNames = {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
            TxtTradAcNm.DbFieldWidth = {CInt(250 * DGCELLWIDTHRATIO), CInt(75 * DGCELLWIDTHRATIO), CInt(80 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), 1, 1}
            TxtTradAcNm.DbGridHeadText = {"A/C NAME", "A/C TYPE", "BALANCE", "AREA", "TYPEID", "SRNO"}
            TxtGoodsNm.DbFieldNames = {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
            TxtGoodsNm.DbFieldWidth = {CInt(350 * DGCELLWIDTHRATIO), CInt(75 * DGCELLWIDTHRATIO), CInt(80 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), 1, 1, 1}
            TxtGoodsNm.DbGridHeadText = {"GOODS/SERVICE", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
            FormSkin.DGridSkin(DGrdLst)
            FormSkin.DGridSkin(DgGoodsDet)
            FillGrid()
            Pnlgrid.DbTableName = PSTbName
            Dim QrystrToGrid = SetQryFld4Grid(DGrdLst)
            Me.Show()
            DGrdLst.Focus()
        Catch ex As Exception
            ' An exception before Me.Show leaves the form hidden and only reports the error.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub BTNBACK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        ' Clearing these IDs and ModifyFlag makes the next New or Modify start from an empty
        ' record rather than the one last opened.
        PSTabID = 0
        GDetTabID = 0
        AgentID = 0
        PartyID = 0
        TradAccId = 0
        Pnlgrid.Enabled = True
        PnlEntry.Visible = False
        ModifyFlag = False
        DGrdLst.Focus()
    End Sub
End Class
End Namespace
