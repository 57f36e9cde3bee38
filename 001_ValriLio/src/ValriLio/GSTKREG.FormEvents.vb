' Runs the form events for a GST stock register window, which becomes a pending order register
' when OrderRepFlag is set. Load hides the form, points the goods and party pickers at their
' database files, fills them, sets the date range, then shows the form and focuses party entry.
' F10 runs the report. Escape and Alt+F4 back out of an open picker panel before closing the form.
' On close, the MDI parent's toolbar is restored and, unless ShButton is set, its report drop-down
' reopens on the matching menu item.
Namespace ValriLio
Partial Public Class GSTKREG
    Inherits System.Windows.Forms.Form

    Private Sub GSTKREG_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        If ShButton = False Then
            MDISAcc.GREPORTToolStripDropDownButton1.ShowDropDown()
            If OrderRepFlag Then
                MDISAcc.PENDINGPURCHASEORDERToolStripMenuItem.Select()
            Else
                MDISAcc.GSTSTOCKREPORT.Select()
            End If
        End If
    End Sub

    Private Sub GSTKREG_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            BtnProceed_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            ' Marked handled so the key goes through btn_exit_Click, which backs out of a picker
            ' before it closes the form.
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub GSTKREG_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' The form stays hidden while pickers and grids are filled; MyBase.Show near the end
            ' displays it once set up.
            Me.Hide()
            SetFrmLocation(CType(Me, Form), -1, -1, -1, True)
            PnlGoods.DbSourceFile = COMPPATH + "\" + "ACCDATA.MDB"
            DGridSkin(DgGoodsH, -1)
            FillGoodsHelp()
            PnlParty.DbSourceFile = YEARPATH + "\" + "ACCYEAR.MDB"
            FillPartyHelp()
            TxtGroup.DbSourcePath = COMPPATH
            ' The widths pair by position with the names and headers below, each scaled by
            ' DGCELLWIDTHRATIO; with a ratio of 1.5 they become 30, 375, 150, 120. SRNO gets width
            ' 1.
            TxtGroup.DbFieldWidth = New Integer() {CInt(20 * DGCELLWIDTHRATIO), CInt(250 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), CInt(80 * DGCELLWIDTHRATIO), 1}
            TxtGroup.DbFieldNames = New String() {"MARK", "GNAME", "GCODE", "GSTRATE", "SRNO"}
            TxtGroup.DbGridHeadText = New String() {"T", "Group Name", "Group Code", "GST Rate", "Srno"}
            DtFrom.Text = CStr(GetDateInEntryFormat(StDate, True))
            DtTo.Text = CStr(GetDateInEntryFormat(NdDate, True))
            CboOrdRepType.SelectedIndex = 0
            ' Order mode relabels the checkbox and shows only the order panel, hiding the stock,
            ' in/out and price panels.
            If OrderRepFlag Then
                ChkGroup.Text = "Print Detail"
                LblTitle.Text = "PENDING ORDER REGISTER"
                CboOrdRepType.SelectedIndex = 0
                PnlOrder.Visible = True
                Panel1.Visible = False
                PnlInout.Visible = False
                PnlPurcPrice.Visible = False
            End If
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            MyBase.Show()
            TxtPartyNm.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As System.EventArgs) Handles btn_exit.Click
        ' The goods help panel is checked before the party panel, so only one back step runs per
        ' press.
        If PnlGoodsH.Visible Then
            BtnGoodsBack_Click(sender, e)
        ElseIf PnlParty.Visible Then
            BtnPartyBack_Click(sender, e)
        Else
            Me.Close()
        End If
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As System.EventArgs) Handles BtnProceed.Click
        Try
            ViewReport(CInt(PRN_GSTSTOCKREG), Me, True, False, False)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub RdSummary_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ChkPagebreak.KeyDown, RdSaleOrderReg.KeyDown, RdPurcOrderReg.KeyDown, CboOrdRepType.KeyDown, RdStkSummBrk.KeyDown, RdStkSumm.KeyDown, RdMaster.KeyDown, RdLowest.KeyDown, RdLatest.KeyDown, RdHighest.KeyDown, RdGoodStockDet.KeyDown, RdGIOReg.KeyDown, RdClStock.KeyDown, RdAverage.KeyDown
        ' One handler serves all listed options, passing the key code as an integer to ContKyDwn.
        Call ContKyDwn(sender, CInt(e.KeyCode))
    End Sub

    Private Sub RdClStock_CheckedChanged(sender As Object, e As System.EventArgs) Handles RdClStock.CheckedChanged, RdStkSummBrk.CheckedChanged, RdStkSumm.CheckedChanged
        ' Wired to three radio buttons, so any change among them re-evaluates; the price panel is
        ' enabled only while closing stock is chosen.
        PnlPurcPrice.Enabled = RdClStock.Checked
    End Sub

End Class
End Namespace
