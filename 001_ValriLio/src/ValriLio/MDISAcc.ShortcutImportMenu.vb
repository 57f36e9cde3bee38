' Menu, toolbar and panel button handlers on the main MDI form. Nearly every handler follows one
' path: hide ToolStrip2, set mode fields on a form's default instance (OptionFlag, RepFlag, Flag,
' iOptFlag and similar), then call Show, so one form such as GPurcSale or GNINVREP serves many
' menu entries. ShButton is shared form state that each handler sets to True or False before
' opening its form. ViewBCSummary fills the bank and cash totals labels from FillBCDet.
' BtnBCDet_Click opens the bank or cash book for the selected summary row, and the two exit
' buttons hide the detail panels and re-enable the summary panels.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class MDISAcc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Skips when GPurcSale is already open, so a second click cannot switch an open entry form to
    ''' another mode. In this single-line If, both statements after Then are conditional, so CloseMe
    ''' is set only when ToolStrip2 was visible.
    ''' </summary>
    Private Sub SalesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SalesToolStripMenuItem1.Click
        If GPurcSale.Visible Then Exit Sub
        If IsGARROLINAccountant Or DscCashFlag Then Exit Sub
        If ToolStrip2.Visible Then ToolStrip2.Visible = False : GPurcSale.CloseMe = True
        ShButton = True
        GPurcSale.OptionFlag = GPurcSale.OPTSALES
        GPurcSale.Show()
    End Sub

    ''' <summary>
    ''' Same guards and order as the sales handler, but opens GPurcSale in purchase mode.
    ''' </summary>
    Private Sub PurchaseToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles PurchaseToolStripMenuItem2.Click
        If GPurcSale.Visible Then Exit Sub
        If IsGARROLINAccountant Or DscCashFlag Then Exit Sub
        If ToolStrip2.Visible Then ToolStrip2.Visible = False : GPurcSale.CloseMe = True
        ShButton = True
        GPurcSale.OptionFlag = GPurcSale.OPTPURCHASE
        GPurcSale.Show()
    End Sub

    ''' <summary>
    ''' The handlers for BBook and CBook share two constants. BCHEQUE_CPAID means cheque issue in
    ''' BBook and cash paid in CBook. BPAYSLIP_CRECEIVED means pay-in slip in BBook and cash
    ''' received in CBook.
    ''' </summary>
    Private Sub ChequeBookToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChequeBookToolStripMenuItem.Click
        If BBook.Visible Then Exit Sub
        If IsGARROLINAccountant Or DscCashFlag Then Exit Sub
        If ToolStrip2.Visible Then ToolStrip2.Visible = False : BBook.CloseMe = True
        ShButton = True
        BBook.OptionFlag = Transactions.BCHEQUE_CPAID
        BBook.Show()
    End Sub

    Private Sub PayinSlipToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PayinSlipToolStripMenuItem1.Click
        If BBook.Visible Then Exit Sub
        If IsGARROLINAccountant Or DscCashFlag Then Exit Sub
        If ToolStrip2.Visible Then ToolStrip2.Visible = False : BBook.CloseMe = True
        ShButton = True
        BBook.OptionFlag = Transactions.BPAYSLIP_CRECEIVED
        BBook.Show()
    End Sub

    Private Sub CashPaidToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CashPaidToolStripMenuItem1.Click
        If CBook.Visible Then Exit Sub
        If IsGARROLINAccountant Or DscCashFlag Then Exit Sub
        If ToolStrip2.Visible Then ToolStrip2.Visible = False : CBook.CloseMe = True
        ShButton = True
        CBook.OptionFlag = Transactions.BCHEQUE_CPAID
        CBook.Show()
    End Sub

    Private Sub CashReceivedToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CashReceivedToolStripMenuItem1.Click
        If CBook.Visible Then Exit Sub
        If IsGARROLINAccountant Or DscCashFlag Then Exit Sub
        If ToolStrip2.Visible Then ToolStrip2.Visible = False : CBook.CloseMe = True
        ShButton = True
        CBook.OptionFlag = Transactions.BPAYSLIP_CRECEIVED
        CBook.Show()
    End Sub

    ''' <summary>
    ''' The only guard here is the IsGARROLINAccountant/DscCashFlag check. There is no Visible test,
    ''' so Show is called even when JVBook is already open.
    ''' </summary>
    Private Sub JournalVoucherToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles JournalVoucherToolStripMenuItem1.Click
        If IsGARROLINAccountant Or DscCashFlag Then Exit Sub
        If ToolStrip2.Visible Then ToolStrip2.Visible = False : JVBook.CloseMe = True
        ShButton = True
        JVBook.Show()
    End Sub

    ''' <summary>
    ''' Opens the note writer under the same accountant/cash guard and leaves ToolStrip2 and
    ''' ShButton unchanged.
    ''' </summary>
    Private Sub NoteWriterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NoteWriterToolStripMenuItem.Click
        If IsGARROLINAccountant Or DscCashFlag Then Exit Sub
        FrmNotes.Show()
    End Sub

    ''' <summary>
    ''' Sets IsButtFlag, as the "1" variants of the report menu items below do. The variants without
    ''' "1" leave it unchanged.
    ''' </summary>
    Private Sub LRREGISTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LRREGISTERToolStripMenuItem.Click
        GNINVREP.IsButtFlag = True
        ToolStrip2.Visible = False
        GNINVREP.RepFlag = GNINVREP.LRREGISTER
        GNINVREP.Show()
    End Sub

    ''' <summary>
    ''' Opens Party in transaction mode, restricted to transporter party types.
    ''' PARTNERToolStripMenuItem_Click does the same with T_PARTNER.
    ''' </summary>
    Private Sub TRANSPORTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TRANSPORTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        Party.OptionFlag = Party.TRANSACTION
        Party.PartyTypeID = Transactions.T_TRANSPORTER
        Party.CloseMe = True
        Party.Show()
    End Sub


    ''' <summary>
    ''' Unlike INTERESTDUEREPORTToolStripMenuItem1_Click, this handler leaves GNINVREP.IsButtFlag
    ''' unchanged. That is the only difference between the two handlers.
    ''' </summary>
    Private Sub INTERESTDUEREPORTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INTERESTDUEREPORTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GNINVREP.RepFlag = GNINVREP.INTERESTDUE
        GNINVREP.Show()
    End Sub

    ''' <summary>
    ''' Matches AGENTCOMMISSIONREPORTIIToolStripMenuItem1_Click except that IsButtFlag is left
    ''' unchanged.
    ''' </summary>
    Private Sub AGENTCOMMISSIONREPORTIIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AGENTCOMMISSIONREPORTIIToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GNINVREP.RepFlag = GNINVREP.AGENTINVOICECOMMISSION
        GNINVREP.Show()
    End Sub

    Private Sub INTERESTDUEREPORTToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles INTERESTDUEREPORTToolStripMenuItem1.Click
        ToolStrip2.Visible = False
        GNINVREP.IsButtFlag = True
        GNINVREP.RepFlag = GNINVREP.INTERESTDUE
        GNINVREP.Show()
    End Sub

    Private Sub AGENTCOMMISSIONREPORTIIToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AGENTCOMMISSIONREPORTIIToolStripMenuItem1.Click
        ToolStrip2.Visible = False
        GNINVREP.IsButtFlag = True
        GNINVREP.RepFlag = GNINVREP.AGENTINVOICECOMMISSION
        GNINVREP.Show()
    End Sub

    ''' <summary>
    ''' ShButton is set to False here, as in the logistics invoice and note handlers, while the
    ''' voucher entry handlers set it to True.
    ''' </summary>
    Private Sub EWBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EWBToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        EBILLEntry.CloseMe = True
        EBILLEntry.Show()
    End Sub

    ''' <summary>
    ''' Sets GarmFlag before Show so it is in place when the form opens.
    ''' </summary>
    Private Sub GOODSINWARDOUTWARDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GOODSINWARDOUTWARDToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GOther.GarmFlag = True
        GOther.Show()
    End Sub


    ''' <summary>
    ''' Sets CloseMe unconditionally, unlike the sales handler above. CourierFlag marks this as the
    ''' courier variant of the sales entry.
    ''' </summary>
    Private Sub COURIERSALESINVOICEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles COURIERSALESINVOICEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.CourierFlag = True
        GPurcSale.OptionFlag = GPurcSale.OPTSALES
        GPurcSale.Show()
    End Sub

    ''' <summary>
    ''' The same FrmHavala form is selected into depreciation mode through HavalaType.
    ''' </summary>
    Private Sub DEPRECAITIONTOOLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DEPRECAITIONTOOLToolStripMenuItem.Click
        ToolStrip2.Visible = False
        FrmHavala.HavalaType = FrmHavala.H_DEPRECIATION
        FrmHavala.Show()
    End Sub

    Private Sub PARTNERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PARTNERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        Party.OptionFlag = Party.TRANSACTION
        Party.PartyTypeID = Transactions.T_PARTNER
        Party.CloseMe = True
        Party.Show()
    End Sub

    ''' <summary>
    ''' The purchase-side challan is chosen by OutwardFlag = False.
    ''' </summary>
    Private Sub DELIVERYCHALLANPURCHASEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DELIVERYCHALLANPURCHASEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GDelChal.OutwardFlag = False
        GDelChal.Show()
    End Sub

    ''' <summary>
    ''' The logistics sales invoice, debit note and credit note handlers differ only in the
    ''' OptionFlag they pass to GPurcSale. Each one sets Logisticflag and CloseMe before Show.
    ''' </summary>
    Private Sub SALESINVOICEToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles SALESINVOICEToolStripMenuItem2.Click
        ShButton = False
        ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.Logisticflag = True
        GPurcSale.OptionFlag = GPurcSale.OPTSALES
        GPurcSale.Show()
    End Sub

    Private Sub DEBITNOTEToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles DEBITNOTEToolStripMenuItem3.Click
        ShButton = False
        ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.Logisticflag = True
        GPurcSale.OptionFlag = GPurcSale.OPTDEBITNOTE
        GPurcSale.Show()
    End Sub

    Private Sub CREDITNOTEToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles CREDITNOTEToolStripMenuItem3.Click
        ShButton = False
        ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.Logisticflag = True
        GPurcSale.OptionFlag = GPurcSale.OPTCREDITNOTE
        GPurcSale.Show()
    End Sub

    ''' <summary>
    ''' Opens the invoice goods summary with no mode fields set.
    ''' </summary>
    Private Sub INVOICEGOODSSUMMARYToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles INVOICEGOODSSUMMARYToolStripMenuItem.Click
        ToolStrip2.Visible = False
        InvSummary.Show()
    End Sub

    ''' <summary>
    ''' GGEXPORT is shared by export options and is put into GSTR-9 mode here.
    ''' </summary>
    Private Sub GST9DETAILToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GST9DETAILToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GGEXPORT.OptionFlag = GGEXPORT.OPTGSTR9
        GGEXPORT.Show()
    End Sub

    ''' <summary>
    ''' The sales and purchase register handlers both set TourFlag and differ only in the
    ''' transaction type stored in GPSREG.Flag.
    ''' </summary>
    Private Sub SALESREGISTERToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SALESREGISTERToolStripMenuItem1.Click
        ToolStrip2.Visible = False
        GPSREG.TourFlag = True
        GPSREG.Flag = Transactions.T_SALES
        GPSREG.Show()
    End Sub

    Private Sub PURCHASEREGISTERToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PURCHASEREGISTERToolStripMenuItem1.Click
        ToolStrip2.Visible = False
        GPSREG.TourFlag = True
        GPSREG.Flag = Transactions.T_PURCHASE
        GPSREG.Show()
    End Sub

    ''' <summary>
    ''' The job expense register is the purchase register (T_PURCHASE) with JobExpFlag set.
    ''' </summary>
    Private Sub JOBEXPENSEREGISTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JOBEXPENSEREGISTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GPSREG.Flag = Transactions.T_PURCHASE
        GPSREG.JobExpFlag = True
        GPSREG.Show()
    End Sub

    ''' <summary>
    ''' Clicking the financial-year strip item runs the same code as the change-year button, passing
    ''' on the same sender and event args.
    ''' </summary>
    Private Sub tStripFYear_Click(sender As Object, e As EventArgs) Handles tStripFYear.Click
        btnChangeYear_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Same as JOBEXPENSEREGISTERToolStripMenuItem_Click plus IsButtFlag = True.
    ''' </summary>
    Private Sub JOBEXPENSEREGISTERToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles JOBEXPENSEREGISTERToolStripMenuItem1.Click
        ToolStrip2.Visible = False
        GPSREG.IsButtFlag = True
        GPSREG.Flag = Transactions.T_PURCHASE
        GPSREG.JobExpFlag = True
        GPSREG.Show()
    End Sub

    ''' <summary>
    ''' GImport takes a text code naming the kind of import: "G" here, then "C", "S", "SI" and "PI"
    ''' in the handlers below.
    ''' </summary>
    Private Sub IMPORTGOODSMASTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IMPORTGOODSMASTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GImport.iOptFlag = "G"
        GImport.Show()
    End Sub

    Private Sub IMPORTCUSTOMERMASTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IMPORTCUSTOMERMASTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GImport.iOptFlag = "C"
        GImport.Show()
    End Sub

    Private Sub IMPORTSUPPLIERMASTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IMPORTSUPPLIERMASTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GImport.iOptFlag = "S"
        GImport.Show()
    End Sub

    Private Sub IMPORTGSTSALESINVOICEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IMPORTGSTSALESINVOICEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GImport.iOptFlag = "SI"
        GImport.Show()
    End Sub

    Private Sub IMPORTGSTPURCHASEINVOICEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IMPORTGSTPURCHASEINVOICEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GImport.iOptFlag = "PI"
        GImport.Show()
    End Sub


    ''' <summary>
    ''' This handler has no Handles clause, so it runs only when attached with AddHandler or called
    ''' directly. The same holds for the ANX2 handler below.
    ''' </summary>
    Private Sub EXPORTTOANX1GOVTSHEETToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ToolStrip2.Visible = False
        GGEXPORT.OptionFlag = GGEXPORT.OPTANX1
        GGEXPORT.Show()
    End Sub

    Private Sub EXPORTTOANX2GOVTSHEETToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ToolStrip2.Visible = False
        GGEXPORT.OptionFlag = GGEXPORT.OPTANX2
        GGEXPORT.Show()
    End Sub

    Private Sub CHEQUESETUPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CHEQUESETUPToolStripMenuItem.Click
        ' Shell starts ChequePrint.exe from the application folder with the arguments 3 and
        ' DATAPATH, built by string concatenation. Without the Wait argument, Shell returns as
        ' soon as the process starts.
        Shell(Application.StartupPath + "\ChequePrint.exe 3 " & DATAPATH, AppWinStyle.NormalFocus)
    End Sub


    ''' <summary>
    ''' GSTKREG is switched to the pending-order report by OrderRepFlag.
    ''' </summary>
    Private Sub PENDINGPURCHASEORDERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PENDINGPURCHASEORDERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GSTKREG.OrderRepFlag = True
        GSTKREG.Show()
    End Sub

    ''' <summary>
    ''' GOpOrder handles both opening orders. EntType selects sales here and purchase in the next
    ''' handler.
    ''' </summary>
    Private Sub OPENINGORDERSALESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OPENINGORDERSALESToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GOpOrder.EntType = GOpOrder.OPTOPSALEORDER
        GOpOrder.Show()
    End Sub

    Private Sub OPENINGORDERPURCHASEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OPENINGORDERPURCHASEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GOpOrder.EntType = GOpOrder.OPTOPPURCHASEORDER
        GOpOrder.Show()
    End Sub


#Region "GST SUbroutines"

    ''' <summary>
    ''' Closing the bank/cash detail panel re-enables the summary panel.
    ''' </summary>
    Private Sub btnBCExit_Click(sender As Object, e As EventArgs) Handles btnBCExit.Click
        pnlBCDet.Visible = False
        pnlBCSummary.Enabled = True

    End Sub

    ''' <summary>
    ''' Closing the GST detail panel works the same way for the GST summary panel.
    ''' </summary>
    Private Sub BtnGSExit_Click(sender As Object, e As EventArgs) Handles BtnGSExit.Click
        PnlGSTSummary.Enabled = True
        PnlGSDet.Visible = False

    End Sub

#End Region

#Region "Bank/Cash Details"

    ''' <summary>
    ''' DgBCDet.Tag chooses which totals to refresh: "B" refreshes only the bank labels, "C" only
    ''' the cash labels, and an empty Tag both. Each block asks FillBCDet for accounts of one TYPE
    ''' with a non-zero CLBAL. Elements 0 to 3 of the result go to the opening, received, paid and
    ''' net balance labels. Each empty Catch ignores failures, so a failing block leaves its labels
    ''' at their previous values and the other block still runs.
    ''' </summary>
    Private Sub ViewBCSummary()
        Dim xAry() As Double

        If DgBCDet.Tag = "B" Or DgBCDet.Tag = "" Then
            Try
                xAry = FillBCDet(" WHERE TYPE = " & Transactions.T_BANK & " AND CLBAL<>0", False, "X")
                LblBOpBalc.Text = xAry(0) : LblBRec.Text = xAry(1)
                LblBPaid.Text = xAry(2) : LblBNetBalc.Text = xAry(3)

            Catch
            End Try
        End If

        If DgBCDet.Tag = "C" Or DgBCDet.Tag = "" Then
            Try
                xAry = FillBCDet(" WHERE TYPE = " & Transactions.T_CASH & " AND CLBAL<>0", False, "X")
                LblCOpBalc.Text = xAry(0) : LblCRec.Text = xAry(1)
                LblCPaid.Text = xAry(2) : LblCNetBalc.Text = xAry(3)

            Catch
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Does nothing without a selected row. The row's DgBCSRNO cell is used as the account id.
    ''' </summary>
    Private Sub BtnBCDet_Click(sender As Object, e As EventArgs) Handles btnBCDet.Click
        If IsNothing(DgBCDet.CurrentRow) Then Exit Sub
        ToolStrip2.Visible = False : ShButton = True

        ' BBook is shown before BankID is set, then the bank combo is given that id and BtnProceed
        ' is clicked in code. This order runs the book for the chosen bank without user input. Any
        ' Tag other than "B" or "C" opens nothing.
        If DgBCDet.Tag = "B" Then
            BBook.CloseMe = True
            BBook.Show() : BBook.BankID = DgBCDet.CurrentRow.Cells(DgBCSRNO.Name).Value
            BBook.CboBank.SetHelpValue(BBook.BankID)
            BBook.BtnProceed.PerformClick()

        ElseIf DgBCDet.Tag = "C" Then
            CBook.CloseMe = True
            ' The cash book gets a filter fragment instead of a proceed click. A row with serial
            ' 12 gives " AND BANK=12". It is set before Show so it is in place when the form
            ' opens.
            CBook.MDICondstr = " AND BANK=" & DgBCDet.CurrentRow.Cells(DgBCSRNO.Name).Value
            CBook.Show()
        End If
    End Sub


    Private Sub BtnBOpBalc_Click(sender As Object, e As EventArgs) Handles BtnBOpBalc.Click
    End Sub


#End Region

    ''' <summary>
    ''' The UI thread sleeps for 500 ms between Show and CheckBalLedger, and the check then runs on
    ''' that thread. OptFlag is not set here, so the form keeps whatever value it already holds.
    ''' </summary>
    Private Sub BALANCEVERIFIERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BALANCEVERIFIERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        ChkLedger.Show()
        Threading.Thread.Sleep(500)
        ChkLedger.CheckBalLedger()
    End Sub

    ''' <summary>
    ''' Only selects the bank-ledger mode and shows the form. Unlike
    ''' BALANCEVERIFIERToolStripMenuItem_Click, it does not start a check.
    ''' </summary>
    Private Sub VERIFYLEDGERWITHBANKBOOKToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VERIFYLEDGERWITHBANKBOOKToolStripMenuItem.Click
        ToolStrip2.Visible = False
        ChkLedger.OptFlag = ChkLedger.CHKBANKLEDGER
        ChkLedger.Show()
    End Sub

    ''' <summary>
    ''' If the calculator is already open, it is activated and brought to the front instead of being
    ''' shown again.
    ''' </summary>
    Private Sub btnGSTCalc_Click(sender As Object, e As EventArgs) Handles btnGSTCalc.Click
        If GSTCalc.Visible Then GSTCalc.Activate() : GSTCalc.BringToFront() : Exit Sub
        GSTCalc.Show()
    End Sub

    ''' <summary>
    ''' Opens the production plan form with no mode fields set.
    ''' </summary>
    Private Sub PRODUCTIONPLANToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PRODUCTIONPLANToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GProdPlan.Show()
    End Sub

    ''' <summary>
    ''' Opens the merge goods form with no mode fields set.
    ''' </summary>
    Private Sub MERGEGOODSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MERGEGOODSToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GMergeGds.Show()
    End Sub

End Class
End Namespace
