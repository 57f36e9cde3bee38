' Runs the opening pending-order form, which serves both the purchase and the sales entry types
' through EntType. On load it skins the grids, fills the party and goods help lists, and takes
' label and column captions from the GST setup array. It then builds a query filtered on EntType,
' points the grid panel at the year database and fills the list before showing the form. Function
' keys call the same handlers as the buttons, and which handler runs depends on which panel is
' visible. BackToGrid clears the entry state, and closing the form hands focus back to the parent
' menu.
Imports mySWTOOL.melraRel.ToolModule
Imports MessagingToolkit.QRCode.Codec
Imports System.Data.OleDb
Imports ValriLio.GstTool
Imports ValriLio.GSTFORM2
Imports ValriLio.FormSkin
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GOpOrder
    Inherits System.Windows.Forms.Form

#Region "Form Events"
    ''' <summary>
    ''' Reopens the GST order menu on the parent window and selects the opening-order item that
    ''' matches EntType, so the user returns to the entry they came from.
    ''' </summary>
    Private Sub GOpOrder_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.ToolStripGST.ShowDropDown()
        MDISAcc.ORDERFORMToolStripMenuItem.ShowDropDown()
        If EntType = OPTOPPURCHASEORDER Then
            MDISAcc.OPENINGORDERPURCHASEToolStripMenuItem.Select()
        Else
            MDISAcc.OPENINGORDERSALESToolStripMenuItem.Select()
        End If
    End Sub
    ''' <summary>
    ''' For F2 and F3 the party help panel is checked first, then the goods help panel, then the
    ''' grid. A key pressed while a help panel is open therefore creates or modifies a party or
    ''' goods item rather than an order.
    ''' </summary>
    Private Sub GOpOrder_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            If PnlParty.Visible = True Then
                BtnPNew_Click(sender, e)
            ElseIf PnlGoodsH.Visible = True Then
                BtnGoodsNew_Click(sender, e)
            ElseIf Pnlgrid.Enabled = True Then
                If BtnNew.Enabled Then
                    BtnNew_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If PnlParty.Visible = True Then
                BtnPMod_Click(sender, e)
            ElseIf PnlGoodsH.Visible = True Then
                BtnGoodsModify_Click(sender, e)
            ElseIf Pnlgrid.Enabled = True Then
                If DGrdLst.Rows.Count > 0 And BtnMod.Enabled Then
                    BtnMod_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then

            ' Alt+F4 is kept out of this branch, so it falls through to the exit branch below.
            If Pnlgrid.Enabled = True Then
                If DGrdLst.Rows.Count > 0 And BtnRem.Enabled Then
                    BtnRem_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F8 Then
            If Pnlgrid.Enabled = True Then
                If DGrdLst.Rows.Count > 0 And BtnPrnt.Enabled Then
                    BtnPrnt.PerformClick()
                End If
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If Pnlgrid.Enabled = True Then
                If Pnlgrid.Enabled Then
                    BtnQry.PerformClick()
                End If
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 saves only when the entry panel is both visible and enabled. In every other case
            ' it exits the form.
            If PnlEntry.Visible = True And PnlEntry.Enabled = True Then
                Btnsave_Click(sender, e)
            Else
                btn_exit_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
            ' Marking the key as handled stops the keystroke from being passed on before the form
            ' exits.
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub
    Private Sub GOpOrder_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            FormSkin.DGridSkin(DgPartyH)

            FormSkin.DGridSkin(DgGoodsH)

            FillPartyHelp()
            FillGoodsHelp()
            CmbPCate.Visible = False


            LblQTY.Text = GstTool.GSetupArr(GstTool.GTIQUANTITY)

            LblBILL.Text = GstTool.GSetupArr(GstTool.GORDNOSTR) & " No."
            LblDATE.Text = GstTool.GSetupArr(GstTool.GORDNOSTR) & " Date"
            DgQTY.HeaderText = GstTool.GSetupArr(GstTool.GTIQUANTITY)
            DgORDNO.HeaderText = GstTool.GSetupArr(GstTool.GORDNOSTR) & " No."
            DDgORDDATE.HeaderText = GstTool.GSetupArr(GstTool.GORDNOSTR) & " Date"
            ' The form stays hidden while it is positioned and its grid is filled, and it is shown
            ' only when loading completes.
            Me.Hide()
            SetFrmLocation(Me)
            ' Only the sales type replaces the title here; other types keep the existing title
            ' text.
            If EntType = OPTOPSALEORDER Then
                LblTitle.Text = "EARLIER YEAR PENDING SALES ORDER DETAIL"
            End If
            Pnlgrid.DbTableName = "GOpOrder"
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            '--------------------Set SQL Query String----------------------------------
            cmdstr = "SELECT * FROM GOpOrder" & " WHERE ENTFLAG = " & EntType

            ' Both the full command and the bare WHERE clause filter on EntType, so the list shows
            ' only orders of this form's type.
            queryStr = " WHERE ENTFLAG = " & EntType
            Pnlgrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            Pnlgrid.DBPasswd = MstrPswd
            FormSkin.DGridSkin(DGrdLst)
            FillGrid()
            SetQryFld4Grid(DGrdLst)
            CboMonth.SelectedIndex = 0
            Me.Show()
            DGrdLst.Focus()
        Catch ex As Exception
            ' If any load step fails, the error is shown as a message, and the form is never shown
            ' because the show step is skipped.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Leaves entry mode and returns to the list. It zeroes the current record, party and goods ids
    ''' so the next entry starts empty and drops modify mode. It also hides the entry panel but
    ''' leaves it enabled for the next time it opens.
    ''' </summary>
    Private Sub BackToGrid()
        DTabid = 0
        PartyID = 0
        GoodsID = 0
        HlpOpenFlag = True
        PnlEntry.Enabled = True
        Pnlgrid.Enabled = True
        PnlEntry.Visible = False
        ModifyFlag = False
        DGrdLst.Focus()
    End Sub


End Class
End Namespace
