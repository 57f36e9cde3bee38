' Opens the agency, job-work, garment, tour, GST report and export screens from the menus and
' buttons of the main MDI form, and works out the multi-year receivable and payable totals. Nearly
' every handler hides ToolStrip2, sets public fields on the target form, such as Flag, EntOption,
' OptionFlag, RepFlag, EntType, IsButtFlag or CloseMe, and only then calls Show. The order matters
' because those fields must hold their values by the time the form displays. No handler here
' clears a flag it sets, so a field set by one handler still holds that value when another handler
' opens the same form without assigning it. ChkOldYrDue_CheckedChanged adds up figures from each
' yearly database folder, and the label hover handlers show and hide a panel.
Imports System.Data.OleDb
Imports talviNo.Utilities
Namespace ValriLio
Partial Public Class MDISAcc
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' GPSREG takes two settings: Flag picks the purchase or sales side and EntOption picks the
    ''' report. This handler, the purchase due register and the sales due letter handler all set
    ''' both fields before Show.
    ''' </summary>
    Private Sub GSTPURCHASEREGISTERAGENTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTPURCHASEREGISTERAGENTToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GPSREG.Flag = Transactions.T_PURCHASE
        GPSREG.EntOption = GPSREG.REP_AGENTWISE
        GPSREG.Show()

    End Sub

    Private Sub GSTPURCHASEDUEREGISTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTPURCHASEDUEREGISTERToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GPSREG.Flag = Transactions.T_PURCHASE
        GPSREG.EntOption = GPSREG.REP_INVOICEDUEREG
        GPSREG.Show()
    End Sub

    ''' <summary>
    ''' GAGCOMM gets only the transaction side. Here it is purchase.
    ''' </summary>
    Private Sub AGENTCOMMISSIONREPORTPURCHASEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AGENTCOMMISSIONREPORTPURCHASEToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GAGCOMM.Flag = Transactions.T_PURCHASE
        GAGCOMM.Show()
    End Sub


    ''' <summary>
    ''' OptionFlag picks which GSTR sheet GGEXPORT produces.
    ''' </summary>
    Private Sub EXPORTTOGSTR2GOVTSHEETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EXPORTTOGSTR2GOVTSHEETToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GGEXPORT.OptionFlag = GGEXPORT.OPTGSTR2
        GGEXPORT.Show()
    End Sub


    ''' <summary>
    ''' This does the same as JOBINWARDEXPENSEENTRYToolStripMenuItem_Click except that it does not
    ''' touch IsButtFlag. Whatever value an earlier handler set stays on GPurcSale.
    ''' </summary>
    Private Sub JOBINWARDEXPENSEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JOBINWARDEXPENSEToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.JobExpFlag = True
        GPurcSale.OptionFlag = GPurcSale.OPTPURCHASE
        GPurcSale.Show()
    End Sub

    ''' <summary>
    ''' This opens GNewInvoice without assigning IsButtFlag, unlike tagencysupplierinvoice_Click,
    ''' which sets it to True.
    ''' </summary>
    Private Sub SUPPLIERINVOICEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SUPPLIERINVOICEToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GNewInvoice.Show()
    End Sub

    Private Sub CUSTOMERPAYMENTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CUSTOMERPAYMENTToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GPAYCLR.Show()
    End Sub

    ''' <summary>
    ''' This opens GEXPORTG4 without assigning JWFlag. The ITC-4 handler below sets JWFlag to True
    ''' on the same form.
    ''' </summary>
    Private Sub EXPORTTOGSTR4GOVTSHEETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EXPORTTOGSTR4GOVTSHEETToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GEXPORTG4.Show()
    End Sub

    ''' <summary>
    ''' SkipPrnOpt is set before Show so that PrintOpt already has it when it displays.
    ''' </summary>
    Private Sub DEPRECIATIONSTATEMENTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DEPRECIATIONSTATEMENTToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        PrintOpt.SkipPrnOpt = True
        PrintOpt.Show()
    End Sub

    ''' <summary>
    ''' The sale order and purchase order handlers open the same GOrdForm and differ only in
    ''' EntType.
    ''' </summary>
    Private Sub SALEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SALEToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GOrdForm.EntType = GOrdForm.OPTSALEORDER
        GOrdForm.Show()
    End Sub

    Private Sub PURCHASEToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PURCHASEToolStripMenuItem1.Click
        Me.ToolStrip2.Visible = False
        GOrdForm.EntType = GOrdForm.OPTPURCHASEORDER
        GOrdForm.Show()
    End Sub

    Private Sub ENVELOPEPRINTINGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ENVELOPEPRINTINGToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GEnvelope.Show()
    End Sub

    ''' <summary>
    ''' The four handlers without a t prefix all open GNINVREP and differ only in RepFlag:
    ''' CUSTOMERSUPPLY, CUSTOMERPAYMENT, CUSTOMERDUE or AGENTCOMMISSION. None of them resets
    ''' IsButtFlag.
    ''' </summary>
    Private Sub SUPPLIERINVOICEREGISTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SUPPLIERINVOICEREGISTERToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GNINVREP.RepFlag = GNINVREP.CUSTOMERSUPPLY
        GNINVREP.Show()
    End Sub

    Private Sub PAYMENTVOUCHERREPORTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PAYMENTVOUCHERREPORTToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GNINVREP.RepFlag = GNINVREP.CUSTOMERPAYMENT
        GNINVREP.Show()
    End Sub

    Private Sub PAYMENTDUEREGISTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PAYMENTDUEREGISTERToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GNINVREP.RepFlag = GNINVREP.CUSTOMERDUE
        GNINVREP.Show()
    End Sub


    Private Sub AGENTCOMMISSIONREPORTToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AGENTCOMMISSIONREPORTToolStripMenuItem1.Click
        Me.ToolStrip2.Visible = False
        GNINVREP.RepFlag = GNINVREP.AGENTCOMMISSION
        GNINVREP.Show()
    End Sub

    ''' <summary>
    ''' This is the GNewInvoice opener that also sets IsButtFlag. The plain supplier invoice handler
    ''' leaves that flag unchanged.
    ''' </summary>
    Private Sub tagencysupplierinvoice_Click(sender As Object, e As EventArgs) Handles tagencysupplierinvoice.Click
        Me.ToolStrip2.Visible = False
        GNewInvoice.IsButtFlag = True
        GNewInvoice.Show()

    End Sub

    ''' <summary>
    ''' This matches CUSTOMERPAYMENTToolStripMenuItem_Click but sets IsButtFlag to True first.
    ''' </summary>
    Private Sub agencycustomervoucher_Click(sender As Object, e As EventArgs) Handles agencycustomervoucher.Click
        Me.ToolStrip2.Visible = False
        GPAYCLR.IsButtFlag = True
        GPAYCLR.Show()
    End Sub

    ''' <summary>
    ''' The four handlers for the t-prefixed report items repeat the GNINVREP RepFlag choices of the
    ''' plain ones and also set IsButtFlag to True.
    ''' </summary>
    Private Sub SUPPLIERINVOCIEREGISTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tSUPPLIERINVOCIEREGISTERToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GNINVREP.IsButtFlag = True
        GNINVREP.RepFlag = GNINVREP.CUSTOMERSUPPLY
        GNINVREP.Show()
    End Sub

    Private Sub PAYMENTVOUCHERREGISTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tPAYMENTVOUCHERREGISTERToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GNINVREP.IsButtFlag = True
        GNINVREP.RepFlag = GNINVREP.CUSTOMERPAYMENT
        GNINVREP.Show()
    End Sub

    Private Sub PAYMENTDUEREGISTERToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles tPAYMENTDUEREGISTERToolStripMenuItem1.Click
        Me.ToolStrip2.Visible = False
        GNINVREP.IsButtFlag = True
        GNINVREP.RepFlag = GNINVREP.CUSTOMERDUE
        GNINVREP.Show()
    End Sub

    ''' <summary>
    ''' IsButtFlag is set here before ToolStrip2 is hidden. The order has no effect, because both
    ''' steps finish before Show.
    ''' </summary>
    Private Sub AGENTCOMMISSIONREPORTToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles tAGENTCOMMISSIONREPORTToolStripMenuItem2.Click
        GNINVREP.IsButtFlag = True
        Me.ToolStrip2.Visible = False
        GNINVREP.RepFlag = GNINVREP.AGENTCOMMISSION
        GNINVREP.Show()
    End Sub


    ''' <summary>
    ''' Outward entry and goods back from job work both open GJobwork with IsButtFlag set.
    ''' OutwardFlag is True here and False for the return handler.
    ''' </summary>
    Private Sub JOBOUTWARDENTRYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JOBOUTWARDENTRYToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GJobwork.IsButtFlag = True
        GJobwork.OutwardFlag = True
        GJobwork.Show()
    End Sub

    Private Sub JOBINWARDEXPENSEENTRYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JOBINWARDEXPENSEENTRYToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GPurcSale.IsButtFlag = True
        GPurcSale.CloseMe = True
        GPurcSale.JobExpFlag = True
        GPurcSale.OptionFlag = GPurcSale.OPTPURCHASE
        GPurcSale.Show()
    End Sub

    Private Sub GOODSBACKFROMJOBWORKToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GOODSBACKFROMJOBWORKToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GJobwork.IsButtFlag = True
        GJobwork.OutwardFlag = False
        GJobwork.Show()
    End Sub


    ''' <summary>
    ''' Tool.ShButton is a shared setting, not a field on the target form. The garment goods,
    ''' purchase and sales handlers set it to False, while btnJobPay, btnJobPayD, btnJobExp and the
    ''' goods master handler set it to True.
    ''' </summary>
    Private Sub garmentGOODSENTRYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles garmentGOODSENTRYToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        Tool.ShButton = False
        GGoods.isButtFlag = True
        GGoods.CloseMe = True
        GGoods.Show()
    End Sub

    ''' <summary>
    ''' GarmFlag marks the garment mode on GOpGoods. Several other handlers set the same flag on
    ''' GPurcSale, GSubGoods, GGROUP and GCPDet.
    ''' </summary>
    Private Sub garmentGOODSOPENINGSTOCKToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles garmentGOODSOPENINGSTOCKToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GOpGoods.IsButtFlag = True
        GOpGoods.GarmFlag = True
        GOpGoods.Show()
    End Sub

    ''' <summary>
    ''' The garment purchase and sales invoice handlers set the same four GPurcSale fields. Only
    ''' OptionFlag differs, OPTPURCHASE here and OPTSALES in the next handler.
    ''' </summary>
    Private Sub garmentPURCHASEINVOICEToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles garmentPURCHASEINVOICEToolStripMenuItem2.Click
        Tool.ShButton = False
        Me.ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.IsButtFlag = True
        GPurcSale.GarmFlag = True
        GPurcSale.OptionFlag = GPurcSale.OPTPURCHASE
        GPurcSale.Show()

    End Sub

    Private Sub garmentSALESINVOICEToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles garmentSALESINVOICEToolStripMenuItem2.Click
        Tool.ShButton = False
        Me.ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.IsButtFlag = True
        GPurcSale.GarmFlag = True
        GPurcSale.OptionFlag = GPurcSale.OPTSALES
        GPurcSale.Show()
    End Sub

    Private Sub garmentGOODSSUMMARYToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles garmentGOODSSUMMARYToolStripMenuItem1.Click
        Me.ToolStrip2.Visible = False
        GSubGoods.IsButtFlag = True
        GSubGoods.GarmFlag = True
        GSubGoods.Show()
    End Sub

    ''' <summary>
    ''' This is the same setup as btnJobExp_Click with one extra field. AnalysisFlag is A_AMTPAYREC
    ''' here and A_AMTPAYRECDUE in btnJobPayD_Click.
    ''' </summary>
    Private Sub btnJobPay_Click(sender As Object, e As EventArgs) Handles btnJobPay.Click
        Me.ToolStrip2.Visible = False
        Tool.ShButton = True
        GPurcSale.CloseMe = True
        GPurcSale.JobExpFlag = True
        GPurcSale.OptionFlag = GPurcSale.OPTPURCHASE
        GPurcSale.AnalysisFlag = GPurcSale.A_AMTPAYREC
        GPurcSale.Show()
    End Sub

    Private Sub btnJobPayD_Click(sender As Object, e As EventArgs) Handles btnJobPayD.Click
        Me.ToolStrip2.Visible = False
        Tool.ShButton = True
        GPurcSale.CloseMe = True
        GPurcSale.JobExpFlag = True
        GPurcSale.OptionFlag = GPurcSale.OPTPURCHASE
        GPurcSale.AnalysisFlag = GPurcSale.A_AMTPAYRECDUE
        GPurcSale.Show()
    End Sub



    ''' <summary>
    ''' This is the only handler here that sets JWFlag on GEXPORTG4 before showing it.
    ''' </summary>
    Private Sub EXPORTTOITC4GOVTSHEETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EXPORTTOITC4GOVTSHEETToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GEXPORTG4.JWFlag = True
        GEXPORTG4.Show()
    End Sub

    Private Sub GSTSALESDUEINVOICELETTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTSALESDUEINVOICELETTERToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GPSREG.Flag = Transactions.T_SALES
        GPSREG.EntOption = GPSREG.REP_INVOICEDUELETTER
        GPSREG.Show()
    End Sub

    ''' <summary>
    ''' The four Tour handlers set Tourflag and choose sales, purchase, debit note or credit note
    ''' through OptionFlag. They leave GarmFlag and JobExpFlag unchanged on GPurcSale.
    ''' </summary>
    Private Sub TourSalesInvoice_Click(sender As Object, e As EventArgs) Handles TourSalesInvoice.Click
        Me.ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.Tourflag = True
        GPurcSale.OptionFlag = GPurcSale.OPTSALES
        GPurcSale.Show()
    End Sub

    Private Sub TourPurchaseInvoice_Click(sender As Object, e As EventArgs) Handles TourPurchaseInvoice.Click
        Me.ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.Tourflag = True
        GPurcSale.OptionFlag = GPurcSale.OPTPURCHASE
        GPurcSale.Show()
    End Sub

    Private Sub TourDebitNote_Click(sender As Object, e As EventArgs) Handles TourDebitNote.Click
        Me.ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.Tourflag = True
        GPurcSale.OptionFlag = GPurcSale.OPTDEBITNOTE
        GPurcSale.Show()
    End Sub

    Private Sub TourCreditNote_Click(sender As Object, e As EventArgs) Handles TourCreditNote.Click
        Me.ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.Tourflag = True
        GPurcSale.OptionFlag = GPurcSale.OPTCREDITNOTE
        GPurcSale.Show()
    End Sub



    ''' <summary>
    ''' BringToFront comes before Visible so the panel draws above overlapping controls. The label
    ''' text changes to "&lt;&lt;" while the panel is open and back to "&gt;&gt;" when the mouse
    ''' leaves.
    ''' </summary>
    Private Sub LblPSCashCr_MouseHover(sender As Object, e As EventArgs) Handles LblPSCashCr.MouseHover
        Me.PnlPSCashCr.BringToFront()
        Me.PnlPSCashCr.Visible = True
        Me.LblPSCashCr.Text = "<<"
    End Sub

    Private Sub LblPSCashCr_MouseLeave(sender As Object, e As EventArgs) Handles LblPSCashCr.MouseLeave
        Me.PnlPSCashCr.Visible = False
        Me.LblPSCashCr.Text = ">>"
    End Sub

    Private Sub GOODSLOTDETAILToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GOODSLOTDETAILToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GLOTREP.Show()
    End Sub

    ''' <summary>
    ''' The vertical entry handler sets NewEntFlag to True, while the horizontal entry handler opens
    ''' GCPDet without assigning it. The earlier value stays if one was set before.
    ''' </summary>
    Private Sub VERTICALENTRYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VERTICALENTRYToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GCPDet.NewEntFlag = True
        GCPDet.Show()
    End Sub

    Private Sub HORIZONTALENTRYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HORIZONTALENTRYToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GCPDet.Show()
    End Sub


    ''' <summary>
    ''' The garment debit and credit note handlers set GarmFlag and differ from each other only in
    ''' OptionFlag.
    ''' </summary>
    Private Sub DEBITNOTEToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles DEBITNOTEToolStripMenuItem2.Click
        Me.ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.GarmFlag = True
        GPurcSale.OptionFlag = GPurcSale.OPTDEBITNOTE
        GPurcSale.Show()
    End Sub

    Private Sub CREDITNOTEToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles CREDITNOTEToolStripMenuItem2.Click
        Me.ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.GarmFlag = True
        GPurcSale.OptionFlag = GPurcSale.OPTCREDITNOTE
        GPurcSale.Show()
    End Sub

    ''' <summary>
    ''' This reuses GCPDet with CloseMe, GarmFlag and NewEntFlag all set, which is the
    ''' vertical-entry setup plus the garment and close settings.
    ''' </summary>
    Private Sub MANUFACTURINGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MANUFACTURINGToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GCPDet.CloseMe = True
        GCPDet.GarmFlag = True
        GCPDet.NewEntFlag = True
        GCPDet.Show()
    End Sub

    ''' <summary>
    ''' This passes its own sender and event arguments on to ToolStripStatusLabel1_Click, so
    ''' clicking the version label does whatever that handler does.
    ''' </summary>
    Private Sub lblVersion_Click(sender As Object, e As EventArgs) Handles lblVersion.Click
        Call ToolStripStatusLabel1_Click(sender, e)
    End Sub

    Private Sub btnNoteWriter_Click(sender As Object, e As EventArgs) Handles btnNoteWriter.Click
        ' The click does nothing when either Tool.IsGARROLINAccountant or Tool.DscCashFlag is set.
        If Not Tool.IsGARROLINAccountant And Not Tool.DscCashFlag Then
            FrmNotes.Show()
        End If
    End Sub

    ''' <summary>
    ''' When checked, this adds up sales received and due and purchases paid and due across every
    ''' yearly folder under Tool.GCOMPPATH. The years run from 2017 through Tool.CurrYear inclusive.
    ''' For example, with CurrYear 2019 it checks the folders 2017, 2018 and 2019 and silently skips
    ''' any folder that has no ACCYEAR.mdb. If CurrYear is below 2017 the loop never runs and all
    ''' four totals stay 0.
    ''' </summary>
    Private Sub ChkOldYrDue_CheckedChanged(sender As Object, e As EventArgs) Handles ChkOldYrDue.CheckedChanged
        If ChkOldYrDue.Checked Then
            ' Each GetRcvPayValue result is read as a two-element array. Index 0 goes into the
            ' received or paid total and index 1 into the due total.
            Dim Salefy As Double()
            Dim Saletd As Double()
            Dim Purchfy As Double()
            Dim TFySReceived As Double = 0
            Dim TFySDue As Double = 0
            Dim TFyPPaid As Double = 0
            Dim TFyPDue As Double = 0
            For CurYr As Integer = 2017 To Tool.CurrYear
                ' TranCon starts as Nothing so the Finally block can tell whether a connection was
                ' ever opened for this year.
                Dim TranCon As OleDbConnection = Nothing
                ' Any error while reading a year is shown and the loop moves on to the next year.
                ' Amounts already added for that year stay in the totals.
                Try
                    If My.Computer.FileSystem.FileExists(Tool.GCOMPPATH & "\" & CurYr & "\ACCYEAR.mdb") Then
                        ' The current year reuses the connection already held in Tool.structY.Con
                        ' and is never closed here. Any other year gets its own Jet connection
                        ' with the master password, which this handler owns and closes.
                        If CurYr = Tool.CurrYear Then
                            TranCon = Tool.structY.Con
                        Else
                            TranCon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.GCOMPPATH & "\" & CurYr & "\ACCYEAR.MDB;Jet OLEDB:Database Password=" & RegTool.MstrPswd & ";")
                            TranCon.Open()
                        End If
                        ' Each year's sales come from two sources: GSALE rows with ENTFLAG = 1
                        ' whose CNCLFLG is not 'Y', and every row of SALE.
                        Saletd = GetRcvPayValue("SELECT * FROM GSALE WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'", TranCon)
                        Salefy = GetRcvPayValue("SELECT * FROM SALE", TranCon)
                        TFySReceived = TFySReceived + Saletd(0) + Salefy(0)
                        TFySDue = TFySDue + Saletd(1) + Salefy(1)
                        ' Saletd is reused here to hold the GPURCH result. GPURCH and PURCH feed
                        ' the paid and payable-due totals the same way GSALE and SALE feed the
                        ' sales totals.
                        Saletd = GetRcvPayValue("SELECT * FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'", TranCon)
                        Purchfy = GetRcvPayValue("SELECT * FROM PURCH", TranCon)
                        TFyPPaid = TFyPPaid + Saletd(0) + Purchfy(0)
                        TFyPDue = TFyPDue + Saletd(1) + Purchfy(1)
                        Try
                            ' The early close of a past year's connection swallows its own errors
                            ' so that a close failure is not reported as a read error.
                            If CurYr <> Tool.CurrYear Then TranCon.Close()
                        Catch
                        End Try
                    End If
                Catch ex As Exception
                    ' The year is put in front of the message so the user can tell which folder
                    ' failed.
                    MsgBox(CurYr & ": " & ex.Message)
                Finally
                    ' The Finally close still runs after a failed read, which frees past-year
                    ' connections even when reading threw. The current year's shared connection is
                    ' left open.
                    If CurYr <> Tool.CurrYear AndAlso TranCon IsNot Nothing Then TranCon.Close()
                End Try
            Next
            ' The same format picture, with eleven integer digits and two decimals, is applied to
            ' all four totals before they are written to the labels.
            Me.LblAmtRec.Text = plbs.Transform(TFySReceived, "99999999999.99")
            Me.LblAmtRecDue.Text = plbs.Transform(TFySDue, "99999999999.99")
            Me.LblAmtPay.Text = plbs.Transform(TFyPPaid, "99999999999.99")
            Me.LblAmtPayDue.Text = plbs.Transform(TFyPDue, "99999999999.99")
        Else
            ' Unchecking does not compute totals here and hands off to ViewDetail.
            ViewDetail()
        End If
    End Sub

    ''' <summary>
    ''' This is the garment job-expense entry. It sets both GarmFlag and JobExpFlag on GPurcSale
    ''' with OPTPURCHASE.
    ''' </summary>
    Private Sub JOBEXPENSEENTRYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JOBEXPENSEENTRYToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.GarmFlag = True
        GPurcSale.JobExpFlag = True
        GPurcSale.OptionFlag = GPurcSale.OPTPURCHASE
        GPurcSale.Show()
    End Sub

    Private Sub AUTOENTRYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AUTOENTRYToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        FrmAutoEnt.Show()
    End Sub

    Private Sub GOODSBATCHDETAILToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GOODSBATCHDETAILToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GBATCHREP.Show()
    End Sub

    ''' <summary>
    ''' This is the base job-expense setup that btnJobPay and btnJobPayD extend with AnalysisFlag.
    ''' This handler does not assign AnalysisFlag, so GPurcSale keeps any analysis mode an earlier
    ''' handler set.
    ''' </summary>
    Private Sub btnJobExp_Click(sender As Object, e As EventArgs) Handles btnJobExp.Click
        Me.ToolStrip2.Visible = False
        Tool.ShButton = True
        GPurcSale.CloseMe = True
        GPurcSale.JobExpFlag = True
        GPurcSale.OptionFlag = GPurcSale.OPTPURCHASE
        GPurcSale.Show()
    End Sub

    ''' <summary>
    ''' CloseMe is set only when ToolStrip2 was visible at the time of the click. ShButton is set to
    ''' True in every case. LedgerAc and LedgerBook follow the same visibility rule.
    ''' </summary>
    Private Sub GoodsMasterToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GoodsMasterToolStripMenuItem1.Click
        If Me.ToolStrip2.Visible Then
            Me.ToolStrip2.Visible = False
            GGoods.CloseMe = True
        End If
        Tool.ShButton = True
        GGoods.Show()
    End Sub

    Private Sub LedgerAcToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LedgerAcToolStripMenuItem.Click
        ' This does nothing when the Party form is already visible, and also when the accountant
        ' flag or DscCashFlag is set.
        If Not Party.Visible Then
            If Not Tool.IsGARROLINAccountant And Not Tool.DscCashFlag Then
                If Me.ToolStrip2.Visible Then
                    Me.ToolStrip2.Visible = False
                    Party.CloseMe = True
                End If
                ' OptionFlag is always TRANSACTION from this handler and is assigned after any
                ' CloseMe change.
                Party.OptionFlag = Party.TRANSACTION
                Party.Show()
            End If
        End If
    End Sub

    Private Sub LedgerBookToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LedgerBookToolStripMenuItem1.Click
        ' This uses the same flag guard as the notes button but has no visibility check on
        ' LedgerBook before it is shown again.
        If Not Tool.IsGARROLINAccountant And Not Tool.DscCashFlag Then
            If Me.ToolStrip2.Visible Then
                Me.ToolStrip2.Visible = False
                LedgerBook.CloseMe = True
            End If
            LedgerBook.OptionFlag = LedgerBook.TLEDGERBOOK
            LedgerBook.Show()
        End If
    End Sub

    ''' <summary>
    ''' EntType QTYSTOCK picks the stock formula mode on GFormula.
    ''' </summary>
    Private Sub STOCKFORMALAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles STOCKFORMALAToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GFormula.EntType = GFormula.QTYSTOCK
        GFormula.Show()
    End Sub

    Private Sub PARTYWISEGOODSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PARTYWISEGOODSToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GPartyGoods.Show()
    End Sub

    Private Sub ITCREVERSALRECLAIMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ITCREVERSALRECLAIMToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GITCR.Show()
    End Sub

    Private Sub btnStateCode_Click(sender As Object, e As EventArgs) Handles btnStateCode.Click
        Me.ToolStrip2.Visible = False
        FrmState.Show()
    End Sub

    ''' <summary>
    ''' CallFromGGoods False and CallFromMdi True tell GGROUP that this main form opened it, not the
    ''' goods form.
    ''' </summary>
    Private Sub garmentGOODSHEADToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles garmentGOODSHEADToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GGROUP.IsButtFlag = True
        GGROUP.GarmFlag = True
        GGROUP.CallFromGGoods = False
        GGROUP.CallFromMdi = True
        GGROUP.Show()
    End Sub

    Private Sub AGENCYSETUPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AGENCYSETUPToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GASetup.Show()
    End Sub

    ''' <summary>
    ''' This matches AGENCYSETUPToolStripMenuItem_Click with IsButtFlag set to True.
    ''' </summary>
    Private Sub AGENCYSETUPToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles tAGENCYSETUPToolStripMenuItem1.Click
        Me.ToolStrip2.Visible = False
        GASetup.IsButtFlag = True
        GASetup.Show()
    End Sub

    Private Sub PARTYMASTERREPORTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PARTYMASTERREPORTToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GPrintParty.Show()
    End Sub

    Private Sub GOODSDETAILToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GOODSDETAILToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GGOODSREP.Show()
    End Sub

    ''' <summary>
    ''' The job entry and job analysis handlers open the same GJobCard. DetGridFlag is False for
    ''' entry and True for analysis.
    ''' </summary>
    Private Sub JOBENTRYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JOBENTRYToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GJobCard.DetGridFlag = False
        GJobCard.Show()
    End Sub

    Private Sub JOBANALYSISToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JOBANALYSISToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GJobCard.DetGridFlag = True
        GJobCard.Show()
    End Sub
End Class
End Namespace
