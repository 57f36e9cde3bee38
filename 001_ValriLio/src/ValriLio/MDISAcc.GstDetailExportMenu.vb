' Holds the main MDI form's handlers for its GST, quick-entry, export, import and help commands.
' Most of them hide ToolStrip2 and open another form through its My.Forms default instance, often
' setting mode properties on it first. Because each My.Forms form is one shared default instance,
' a property set here stays on it until it is set again or the form is disposed. The
' invoice-detail button reads the DgGSDet grid and the period radio buttons to preset GPurcSale.
' The remaining DgGSDet and TxtGSSearch handlers keep the grid and its search box in step.
Namespace ValriLio
Partial Public Class MDISAcc
    Inherits System.Windows.Forms.Form

    '---GST
    Private Sub BtnIWParty_Click(sender As System.Object, e As System.EventArgs) Handles BtnIWParty.Click
        '---inwards input tax credit
        Call FillGSTDet("I", True, True)
    End Sub
    ''' <summary>
    ''' Same call as the inwards button, with the same two True arguments; only the direction letter
    ''' passed to FillGSTDet differs.
    ''' </summary>
    Private Sub BtnOWParty_Click(sender As System.Object, e As System.EventArgs) Handles BtnOWParty.Click
        '---outwards liability
        Call FillGSTDet("O", True, True)
    End Sub
    ''' <summary>
    ''' Decodes BtnGSInvDet.Tag by position: its first character picks sales ("O") or purchase
    ''' (anything else), and its second decides whether the grid row is a party filter ("P") or a
    ''' format name.
    ''' </summary>
    Private Sub BtnGSInvDet_Click(sender As System.Object, e As System.EventArgs) Handles BtnGSInvDet.Click
        ToolStrip2.Visible = False
        ShButton = True
        My.Forms.GPurcSale.CloseMe = True
        ' Mid is 1-based, so position 1 is the Tag's first character; a Tag of "OP" gives
        ' OPTSALES, and "IP" or "I" gives OPTPURCHASE.
        My.Forms.GPurcSale.OptionFlag = IIf(Mid(Me.BtnGSInvDet.Tag, 1, 1) = "O", My.Forms.GPurcSale.OPTSALES, My.Forms.GPurcSale.OPTPURCHASE)
        ' For a party-wise Tag, the selected row's DgGSDescrID value is appended as an extra SQL
        ' condition. With no current row, CurrentRow is Nothing and this line throws.
        If Mid(Me.BtnGSInvDet.Tag, 2, 1) = "P" Then
            My.Forms.GPurcSale.MDICondstr = " AND PARTY=" & DgGSDet.CurrentRow.Cells(DgGSDescrID.Name).Value
        End If
        ' Show runs first, so the period and format set below are applied once the form has
        ' loaded.
        My.Forms.GPurcSale.Show()
        ' Maps this form's period pickers onto one combined list in GPurcSale: month index 0
        ' becomes 1, and quarter index 0 becomes 13. If neither radio button is checked, the
        ' target index is left as it was.
        If RdMonthly.Checked Then
            My.Forms.GPurcSale.CboMonth.SelectedIndex = CboMonth.SelectedIndex + 1
        ElseIf RdQtr.Checked Then
            My.Forms.GPurcSale.CboMonth.SelectedIndex = CboQrt.SelectedIndex + 13
        End If
        ' For a Tag that is not party-wise, the row's description is put into the export-format
        ' box by text; the null check skips this when the grid has no current row.
        If Mid(Me.BtnGSInvDet.Tag, 2, 1) <> "P" AndAlso IsNothing(DgGSDet.CurrentRow) = False Then
            My.Forms.GPurcSale.CboFExFormat.Text = DgGSDet.CurrentRow.Cells(DgGSDescr.Name).Value
        End If
    End Sub

    ''' <summary>
    ''' Opens BBook in quick-entry mode with the BCHEQUE_CPAID option; Label76 opens CBook with that
    ''' same option.
    ''' </summary>
    Private Sub Label69_Click(sender As System.Object, e As System.EventArgs) Handles Label69.Click
        ToolStrip2.Visible = False
        My.Forms.BBook.QuickEntry = True
        My.Forms.BBook.CloseMe = True
        My.Forms.BBook.OptionFlag = BCHEQUE_CPAID
        My.Forms.BBook.Show()
    End Sub

    ''' <summary>
    ''' Same quick-entry opening as Label69, but with the BPAYSLIP_CRECEIVED option; Label75 uses
    ''' this option for CBook.
    ''' </summary>
    Private Sub Label73_Click(sender As System.Object, e As System.EventArgs) Handles Label73.Click
        ToolStrip2.Visible = False
        My.Forms.BBook.QuickEntry = True
        My.Forms.BBook.CloseMe = True
        My.Forms.BBook.OptionFlag = BPAYSLIP_CRECEIVED
        My.Forms.BBook.Show()
    End Sub

    Private Sub Label75_Click(sender As System.Object, e As System.EventArgs) Handles Label75.Click
        ToolStrip2.Visible = False
        My.Forms.CBook.QuickEntry = True
        My.Forms.CBook.CloseMe = True
        My.Forms.CBook.OptionFlag = BPAYSLIP_CRECEIVED
        My.Forms.CBook.Show()
    End Sub

    Private Sub Label76_Click(sender As System.Object, e As System.EventArgs) Handles Label76.Click
        ToolStrip2.Visible = False
        My.Forms.CBook.QuickEntry = True
        My.Forms.CBook.CloseMe = True
        My.Forms.CBook.OptionFlag = BCHEQUE_CPAID
        My.Forms.CBook.Show()
    End Sub

    ''' <summary>
    ''' Purchase and sales quick entry share the single GPurcSale default instance, told apart only
    ''' by OptionFlag.
    ''' </summary>
    Private Sub Label78_Click(sender As System.Object, e As System.EventArgs) Handles Label78.Click
        ToolStrip2.Visible = False
        My.Forms.GPurcSale.QuickEntry = True
        My.Forms.GPurcSale.OptionFlag = My.Forms.GPurcSale.OPTPURCHASE
        My.Forms.GPurcSale.CloseMe = True
        My.Forms.GPurcSale.Show()
    End Sub

    Private Sub Label77_Click(sender As System.Object, e As System.EventArgs) Handles Label77.Click
        ToolStrip2.Visible = False
        My.Forms.GPurcSale.QuickEntry = True
        My.Forms.GPurcSale.OptionFlag = My.Forms.GPurcSale.OPTSALES
        My.Forms.GPurcSale.CloseMe = True
        My.Forms.GPurcSale.Show()
    End Sub

    ''' <summary>
    ''' Unlike the other quick-entry labels, this one sets no OptionFlag.
    ''' </summary>
    Private Sub Label70_Click(sender As System.Object, e As System.EventArgs) Handles Label70.Click
        ShButton = True
        ToolStrip2.Visible = False
        My.Forms.JVBook.QuickEntry = True
        My.Forms.JVBook.CloseMe = True
        My.Forms.JVBook.Show()
    End Sub

    '---gst transaction toogle search box
    Private Sub DgGSDet_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgGSDet.CellEnter
        Try
            ' The search box is cleared through ClearSearchTB only when the grid has a current
            ' row. Any error is reported in a critical message box rather than passed on.
            If IsNothing(DgGSDet.CurrentRow) = False Then
                ClearSearchTB(e, TxtGSSearch, Nothing)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Each character typed on the grid is forwarded to DGrdForSearch, which works with
    ''' TxtGSSearch.
    ''' </summary>
    Private Sub DgGSDet_keypress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles DgGSDet.KeyPress
        DGrdForSearch(e.KeyChar, TxtGSSearch)
    End Sub
    Private Sub TxtGSSearch_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtGSSearch.KeyDown
        ' Arrow and page keys move focus back to the grid, so row navigation happens there rather
        ' than in the text box.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
            DgGSDet.Focus()
        End If
    End Sub
    Private Sub TxtGSSearch_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtGSSearch.TextChanged
        ' With an empty grid, or no current cell, there is no column index to take.
        If DgGSDet.Rows.Count < 1 OrElse DgGSDet.CurrentCell Is Nothing Then Exit Sub
        ' The search runs over whichever column holds the current cell.
        Call Check4Search(DgGSDet, DgGSDet.CurrentCell.ColumnIndex, TxtGSSearch)
    End Sub

    Private Sub ToolStripStatusLabel1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        ' Closing first dismisses any open instance, so CallFromMDI is set on the instance that is
        ' then shown.
        My.Forms.frmContactUs.Close()
        My.Forms.frmContactUs.CallFromMDI = True
        My.Forms.frmContactUs.Show()
    End Sub

    Private Sub btnSoftwareHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnSoftwareHelp.Click
        ' The help file is opened from the eSUPPORTPATH folder under a fixed file name.
        Call ShowPPTFile(eSUPPORTPATH & "\ValriLioHelp.ppsx")
    End Sub

    Private Sub EXPORTTOCMP08SHEETToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EXPORTTOCMP08SHEETToolStripMenuItem.Click
        ToolStrip2.Visible = False
        ' CMP08 and GSTR4 annual export share GGEXPORT; only OptionFlag selects which one it
        ' produces.
        My.Forms.GGEXPORT.OptionFlag = My.Forms.GGEXPORT.OPTCMP08
        My.Forms.GGEXPORT.Show()
    End Sub

    Private Sub EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GGEXPORT.OptionFlag = My.Forms.GGEXPORT.OPTGSTR4ANNUAL
        My.Forms.GGEXPORT.Show()
    End Sub

    ''' <summary>
    ''' No CallFrmFlag is set here, so eInvoice keeps whatever value its default instance already
    ''' holds, such as -100 or -1000 from the other two menu items.
    ''' </summary>
    Private Sub EINVOICEToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EINVOICEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.eInvoice.Show()
    End Sub


    Private Sub IMPORTGSTR2AGOVTEXCELSHEETToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IMPORTGSTR2AGOVTEXCELSHEETToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        My.Forms.G2AIMPORT.Show()
    End Sub

    Private Sub EINVOICEToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EINVOICEToolStripMenuItem1.Click
        ToolStrip2.Visible = False
        My.Forms.eInvoice.CallFrmFlag = -100
        My.Forms.eInvoice.Show()
    End Sub

    Private Sub btnSoftwareVideo_Click(sender As Object, e As EventArgs) Handles btnSoftwareVideo.Click
        ' The page opens with HtmPath and the NormalNoFocus window style, so the window is not
        ' given focus.
        Call OpenWebPage("https://www.youtube.com/watch?v=b_ecnPOgI4M", HtmPath, AppWinStyle.NormalNoFocus)
    End Sub

    Private Sub GSTDUEDATEToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GSTDUEDATEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.DueDateMaster.FrmFlag = TRANSACTION
        My.Forms.DueDateMaster.Show()
    End Sub

    Private Sub RETRUNSTATUSToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RETRUNSTATUSToolStripMenuItem.Click
        ToolStrip2.Visible = False
        ' Both FrmReturnDet menu items open the same form and differ only in SourceOption: 2 here,
        ' 1 for online data collection.
        My.Forms.FrmReturnDet.SourceOption = 2
        My.Forms.FrmReturnDet.Show()
    End Sub

    Private Sub ONLINEDATACOLLECTIONToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ONLINEDATACOLLECTIONToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.FrmReturnDet.SourceOption = 1
        My.Forms.FrmReturnDet.Show()
    End Sub

    Private Sub FORM26ASToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FORM26ASToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.FrmAdvncTax.Show()
    End Sub

    Private Sub ANNUALINCOMESTATEMENTAISTISToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ANNUALINCOMESTATEMENTAISTISToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.FrmTISAIS.TAFlag = My.Forms.FrmTISAIS.TISDATA
        My.Forms.FrmTISAIS.Show()
    End Sub

    Private Sub EINVOICEToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles EINVOICEToolStripMenuItem2.Click
        ToolStrip2.Visible = False
        My.Forms.eInvoice.CallFrmFlag = -1000
        My.Forms.eInvoice.Show()
    End Sub

    Private Sub EWAYBILLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EWAYBILLToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        My.Forms.EBILLEntry.CloseMe = True
        My.Forms.EBILLEntry.CallFrmFlag = -1000
        My.Forms.EBILLEntry.Show()
    End Sub

    Private Sub SALESMSMEDUEREGISTERToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SALESMSMEDUEREGISTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        ' Both MSME due registers open GPSREG with REP_MSME; Flag alone chooses sales or purchase.
        My.Forms.GPSREG.Flag = Transactions.T_SALES
        My.Forms.GPSREG.EntOption = My.Forms.GPSREG.REP_MSME
        My.Forms.GPSREG.Show()
    End Sub
    Private Sub PURCHASEMSMEDUEREGISTERToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PURCHASEMSMEDUEREGISTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GPSREG.Flag = Transactions.T_PURCHASE
        My.Forms.GPSREG.EntOption = My.Forms.GPSREG.REP_MSME
        My.Forms.GPSREG.Show()
    End Sub

    Private Sub SUPPLIERRATECOMPARISIONToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SUPPLIERRATECOMPARISIONToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.FrmRateCmpr.Show()
    End Sub

    Private Sub IMPORTMASTERFROMEASYGSTToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IMPORTMASTERFROMEASYGSTToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        My.Forms.EGSTParty.Show()
    End Sub

    ''' <summary>
    ''' Opens GlobalSummary with no properties set beforehand.
    ''' </summary>
    Private Sub GSTRETURNSUMMARYToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GSTRETURNSUMMARYToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GlobalSummary.Show()
    End Sub
End Class
End Namespace
