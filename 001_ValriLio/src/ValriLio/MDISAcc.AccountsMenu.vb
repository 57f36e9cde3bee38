' Drives the accounts main window: a clock on the status strip, and menu and toolbar handlers that
' each open one form. Most menu handlers hide ToolStrip2, set a mode flag on the target form and
' then call Show; each toolbar button calls the matching menu handler and then sets ShButton to
' True. Hiding or showing ToolStrip2 runs ToolStrip2_VisibleChanged, which switches the MDI
' container state, clears search state and re-checks which feature buttons are enabled. While the
' toolbar is hidden, WatchWindows and HookWindows attach a FormClosed handler to every open
' window, and WindowClosed shows the toolbar again once the last visible one closes.
Imports System.Data.SqlClient
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class MDISAcc
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The date is fixed as two-digit day, two-digit month and four-digit year, while the time
        ' part follows the current culture's long time format.
        tstripDTtime.Text = Format(Now.Date, "dd/MM/yyyy") + " " + Now.ToLongTimeString
    End Sub

    Private Sub StripMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StripMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Runs both when the toolbar is shown and when it is hidden; only the block below is limited
    ''' to the shown case, while the panel, container and agency lines after it run on every change.
    ''' </summary>
    Private Sub ToolStrip2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip2.VisibleChanged

        If ToolStrip2.Visible Then
            ' Calls the checkbox handler directly with this event's sender and args, so that
            ' handler receives the toolbar, not the checkbox, as sender.
            ChkOldYrDue_CheckedChanged(sender, e)

            'Main Form checking
            tStripNeMo.Text = "MAIN FORM"

            'To remove Search Tag
            RetQueryStr = ""
            ' The search text and conditions are cleared each time the toolbar comes back, so the
            ' next form opened from the menu starts without the previous filter.
            ClearAllConditions()
            queryStr = ""

            ' IIf evaluates both branches and And does not short-circuit, but both sides are plain
            ' values here. A button is enabled only when its setup flag is exactly "Y" and
            ' CurrYear is at least 2017, so with CurrYear 2016 all four are disabled whatever the
            ' setup says. The same rule is applied to the next three buttons.
            tAGENCY.Enabled = IIf((GSetupArr(GAGENCYOPT) = "Y" And CurrYear >= 2017), True, False)
            tJobwork.Enabled = IIf((GSetupArr(GJOBWORKOPT) = "Y" And CurrYear >= 2017), True, False)
            tGarment.Enabled = IIf((GSetupArr(GGARMYN) = "Y" And CurrYear >= 2017), True, False)
            ttouropertor.Enabled = IIf((GSetupArr(GTOURFLAG) = "Y" And CurrYear >= 2017), True, False)
        End If

        PnlButtons.Visible = ToolStrip2.Visible
        ' The main form is an MDI container only while the toolbar is hidden, which is while a
        ' child form is open. Showing the toolbar turns that off and hides nothing else, so
        ' PnlButtons must be kept in step on the line above. A child that is still closing keeps
        ' it a container (Mono fails to drop the container while it holds a child).
        If Not ToolStrip2.Visible OrElse MdiChildren.Length = 0 Then Me.IsMdiContainer = Not ToolStrip2.Visible

        ' Runs after the enable rules above, so it overrides them for tAGENCY. Day and month are
        ' tested separately: the 20th of September with CurrYear 2018 disables it, but the 10th of
        ' October does not (day not over 15) and neither does the 20th of August (month not over
        ' 8). It runs on hide as well as show.
        If (Now.Date.Day > 15) And Now.Date.Month > 8 And CurrYear >= 2018 Then
            tAGENCY.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The windows open while the toolbar is hidden give it back, as the shipped forms' closing does,
    ''' when the last of them closes (a message box or dialog gives it back to its caller).
    ''' </summary>
    Private Sub WatchWindows(sender As Object, e As EventArgs) Handles Me.MdiChildActivate, ToolStrip2.VisibleChanged
        ' Runs on every MDI child activation and on every toolbar visibility change, but only acts
        ' while the main window is visible and the toolbar is hidden. BeginInvoke defers the hook
        ' until the current event has finished; the menu handlers hide the toolbar before they
        ' call Show, so hooking straight away would miss the form about to open.
        If Visible And Not ToolStrip2.Visible Then BeginInvoke(New MethodInvoker(AddressOf HookWindows))
    End Sub

    Private Sub HookWindows()
        ' Visible, non-modal windows other than the main one are hooked; a modal dialog returns
        ' control to its caller by itself. ToList takes a snapshot so the open-forms collection is
        ' not enumerated while handlers change.
        For Each Frm As Form In Application.OpenForms.Cast(Of Form).Where(Function(F) F IsNot Me And F.Visible And Not F.Modal).ToList
            ' Removing first keeps exactly one WindowClosed handler per window, even though this
            ' runs again on each activation; removing a handler that was never attached does
            ' nothing.
            RemoveHandler Frm.FormClosed, AddressOf WindowClosed
            AddHandler Frm.FormClosed, AddressOf WindowClosed
        Next
    End Sub

    Private Sub WindowClosed(sender As Object, e As FormClosedEventArgs)
        ' The closing window is excluded by reference because it can still be listed while
        ' FormClosed runs. Hidden windows do not count, so when only hidden windows remain the
        ' toolbar comes back, and that in turn runs ToolStrip2_VisibleChanged.
        If Not Application.OpenForms.Cast(Of Form).Any(Function(F) F IsNot Me And F IsNot sender And F.Visible) Then ToolStrip2.Visible = True
    End Sub

    Private Sub EXIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXIToolStripMenuItem.Click
        ' Only a Yes answer closes the main window; No leaves everything as it was.
        If MsgBox("Are you sure you wish to quit from Company ?", vbYesNo, "EXIT FROM COMPANY") = vbYes Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' The pattern for most menu items: ShButton is set to False to mark a menu launch, the toolbar
    ''' is hidden before Show so the deferred hook sees the new window, and the mode flags are set
    ''' before Show so the form opens in the chosen mode. Here the ledger account form opens in
    ''' TRANSACTION mode.
    ''' </summary>
    Private Sub LedgerAccounToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LedgerAccounToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        Party.OptionFlag = Party.TRANSACTION
        Party.CloseMe = True
        Party.Show()
    End Sub


    ''' <summary>
    ''' ClFlag is reset to False on every menu launch, so a value left by an earlier opening does
    ''' not carry over.
    ''' </summary>
    Private Sub OPENINGBALANCEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPENINGBALANCEToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        OpBalance.ClFlag = False
        OpBalance.Show()
    End Sub

    Private Sub GOODSITEMSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GOODSITEMSToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        GoodsItems.Show()
    End Sub

    ''' <summary>
    ''' BBook serves both bank entries; OptionFlag picks the pay-in-slip side here and the cheque
    ''' side in the next handler.
    ''' </summary>
    Private Sub PAYINSLIPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PAYINSLIPToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        BBook.CloseMe = True
        BBook.OptionFlag = Transactions.BPAYSLIP_CRECEIVED
        BBook.Show()

    End Sub

    Private Sub CHEQUEENTRYToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHEQUEENTRYToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        BBook.CloseMe = True
        BBook.OptionFlag = Transactions.BCHEQUE_CPAID
        BBook.Show()
    End Sub

    ''' <summary>
    ''' The cash book reuses the bank constants: BPAYSLIP_CRECEIVED selects cash received here, and
    ''' BCHEQUE_CPAID selects cash paid below.
    ''' </summary>
    Private Sub CASHRECEIVEDToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CASHRECEIVEDToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        CBook.CloseMe = True
        CBook.OptionFlag = Transactions.BPAYSLIP_CRECEIVED
        CBook.Show()
    End Sub

    Private Sub CASHPAIDToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CASHPAIDToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        CBook.CloseMe = True
        CBook.OptionFlag = Transactions.BCHEQUE_CPAID
        CBook.Show()
    End Sub

    ''' <summary>
    ''' Here CloseMe is set before the toolbar is hidden; every step still runs before Show, as in
    ''' the other handlers.
    ''' </summary>
    Private Sub JOURNALVOUCHERToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JOURNALVOUCHERToolStripMenuItem.Click
        ShButton = False
        JVBook.CloseMe = True
        ToolStrip2.Visible = False
        JVBook.Show()
    End Sub

    ''' <summary>
    ''' One form handles both invoices; only OptionFlag tells purchase from sales.
    ''' </summary>
    Private Sub PURCHASEINVOICEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PURCHASEINVOICEToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        PurcSale.OptionFlag = Transactions.T_PURCHASE
        PurcSale.Show()
    End Sub

    Private Sub SALESINVOICEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SALESINVOICEToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        PurcSale.OptionFlag = Transactions.T_SALES
        PurcSale.Show()
    End Sub


    ''' <summary>
    ''' LedgerBook opens as the daily accounts view here and as the ledger book in the next handler,
    ''' chosen by its own constants.
    ''' </summary>
    Private Sub DAILYACCOUNTSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DAILYACCOUNTSToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        LedgerBook.CloseMe = True
        LedgerBook.OptionFlag = LedgerBook.TDAILYACCOUNT
        LedgerBook.Show()
    End Sub

    Private Sub LEDGERBOOKToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LEDGERBOOKToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        LedgerBook.CloseMe = True
        LedgerBook.OptionFlag = LedgerBook.TLEDGERBOOK
        LedgerBook.Show()
    End Sub

    ''' <summary>
    ''' RBANKCASH is one report form for both books; Flag picks bank here and cash below.
    ''' </summary>
    Private Sub BANKBOOKToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BANKBOOKToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        RBANKCASH.Flag = RBANKCASH.RBANK
        RBANKCASH.Show()
    End Sub

    Private Sub CASHBOOKToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CASHBOOKToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        RBANKCASH.Flag = RBANKCASH.RCASH
        RBANKCASH.Show()
    End Sub



    Private Sub GEBERALLEDGERToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GEBERALLEDGERToolStripMenuItem.Click
        ShButton = False

        ToolStrip2.Visible = False
        RGLEDGER.Show()
    End Sub

    Private Sub PURCHASEREGISTERToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PURCHASEREGISTERToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        RPSREG.Flag = Transactions.T_PURCHASE
        RPSREG.Show()
    End Sub

    ''' <summary>
    ''' Unlike the purchase register, this handler does not set ShButton, so it keeps whatever value
    ''' the last handler left.
    ''' </summary>
    Private Sub SALESREGISTERToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SALESREGISTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RPSREG.Flag = Transactions.T_SALES
        RPSREG.Show()
    End Sub



    ''' <summary>
    ''' The trading account, profit and loss account and balance sheet all open RTRPLBS and differ
    ''' only in Flag.
    ''' </summary>
    Private Sub TRADINGACToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TRADINGACToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RTRPLBS.Flag = RTRPLBS.TRADING
        RTRPLBS.Show()
    End Sub

    Private Sub PROFITLOSSACToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PROFITLOSSACToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RTRPLBS.Flag = RTRPLBS.PROLOSS
        RTRPLBS.Show()
    End Sub

    Private Sub BALANCESHEETToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BALANCESHEETToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RTRPLBS.Flag = RTRPLBS.BLSHEET
        RTRPLBS.Show()
    End Sub


    ''' <summary>
    ''' The report choice is passed through plbs.SourceReport, which is set before PrintOpt is
    ''' shown.
    ''' </summary>
    Private Sub MONTHLYPURCHASESALESToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MONTHLYPURCHASESALESToolStripMenuItem.Click
        ToolStrip2.Visible = False
        plbs.SourceReport = plbs.PRN_MONTHLYPS
        PrintOpt.Show()
    End Sub

    ''' <summary>
    ''' SubGoods is shared by the goods list and the price list, chosen by Flag.
    ''' </summary>
    Private Sub GOODSONLINEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GOODSONLINEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        SubGoods.Flag = SubGoods.GOODS_ONLINE
        SubGoods.Show()
    End Sub

    Private Sub OPENINGGOODSENTRYToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPENINGGOODSENTRYToolStripMenuItem.Click
        ToolStrip2.Visible = False
        OpGoods.Show()
    End Sub

    Private Sub PRICELISTOFGOODSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PRICELISTOFGOODSToolStripMenuItem.Click
        ToolStrip2.Visible = False
        SubGoods.Flag = SubGoods.PRICE_LIST
        SubGoods.Show()
    End Sub

    ''' <summary>
    ''' Purchase and sales returns share PurcSaleRet and differ only in OptionFlag.
    ''' </summary>
    Private Sub PURCHASERETURNToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PURCHASERETURNToolStripMenuItem.Click
        ToolStrip2.Visible = False
        PurcSaleRet.OptionFlag = Transactions.T_PURCHASERETURN
        PurcSaleRet.Show()
    End Sub

    Private Sub SALESRETURNToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SALESRETURNToolStripMenuItem.Click
        ToolStrip2.Visible = False
        PurcSaleRet.OptionFlag = Transactions.T_SALESRETURN
        PurcSaleRet.Show()
    End Sub



    Private Sub STOCKREPORTSTRADERToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STOCKREPORTSTRADERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RSTKREG.Show()
    End Sub

    Private Sub INTERESTCALCULATORToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles INTERESTCALCULATORToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RINTCAL.Show()
    End Sub




    ''' <summary>
    ''' Starts the calculator as a separate process, not a form, so the toolbar stays visible and no
    ''' close hook is involved.
    ''' </summary>
    Private Sub CALCULATORToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CALCULATORToolStripMenuItem.Click
        Shell("CALC", AppWinStyle.NormalFocus)
    End Sub



    Private Sub DATARECTIFIERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DATARECTIFIERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        DataRectify.Show()
    End Sub


    ''' <summary>
    ''' Sets InvoiceOptionFlag and the pay-in-slip mode but does not set CloseMe, so BBook keeps the
    ''' CloseMe value from its last opening.
    ''' </summary>
    Private Sub BANKFORINVOICEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BANKFORINVOICEToolStripMenuItem.Click
        BBook.InvoiceOptionFlag = True
        ToolStrip2.Visible = False
        BBook.OptionFlag = Transactions.BPAYSLIP_CRECEIVED
        BBook.Show()
    End Sub




    ''' <summary>
    ''' The default party for the import is read from SetupArr at the SIMPAC slot on each opening.
    ''' </summary>
    Private Sub IMPORTEXCELICICIBANKToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IMPORTEXCELICICIBANKToolStripMenuItem.Click

        ToolStrip2.Visible = False
        ImpExcel.DefPartyId = SetupArr(SIMPAC)
        ImpExcel.Show()
    End Sub

    ''' <summary>
    ''' The toolbar is not hidden here, so ImpFormat opens over the main screen without the
    ''' hide-and-restore cycle.
    ''' </summary>
    Private Sub IMPORTEXCELSETUPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IMPORTEXCELSETUPToolStripMenuItem.Click
        ImpFormat.Show()
    End Sub

    ''' <summary>
    ''' Before Show, SoftSetup is switched to its default-accounts panel: AnnualFlag is set, the
    ''' main panel is hidden and PnlDefAcc is brought to the front and shown, so the form opens on
    ''' that panel.
    ''' </summary>
    Private Sub ANNUALFINALSTATEMENTToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ANNUALFINALSTATEMENTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        SoftSetup.AnnualFlag = True
        SoftSetup.PnlMain.Visible = False
        SoftSetup.PnlDefAcc.BringToFront()
        SoftSetup.PnlDefAcc.Visible = True
        SoftSetup.Show()
    End Sub

    ''' <summary>
    ''' The three tax summaries set SkipPrnOpt to True along with their SourceReport; the monthly
    ''' purchase and sales report leaves SkipPrnOpt as it was.
    ''' </summary>
    Private Sub SERVICETAXSUMMARYToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SERVICETAXSUMMARYToolStripMenuItem.Click
        ToolStrip2.Visible = False
        plbs.SourceReport = plbs.PRN_STAXSUMMARY
        PrintOpt.SkipPrnOpt = True
        PrintOpt.Show()

    End Sub

    Private Sub VATSUMMARYToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VATSUMMARYToolStripMenuItem.Click
        ToolStrip2.Visible = False
        plbs.SourceReport = plbs.PRN_VATSUMMARY
        PrintOpt.SkipPrnOpt = True
        PrintOpt.Show()
    End Sub

    Private Sub VATSERVICETAXSUMMARYToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VATSERVICETAXSUMMARYToolStripMenuItem.Click
        ToolStrip2.Visible = False
        plbs.SourceReport = plbs.PRN_STAXVATSUMMARY
        PrintOpt.SkipPrnOpt = True
        PrintOpt.Show()
    End Sub

    ''' <summary>
    ''' Explorer opens only when YEARPATH exists. The path is wrapped in quotes so a folder name
    ''' with spaces reaches Explorer as one argument.
    ''' </summary>
    Private Sub BtnOpnFld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpnFld.Click
        If My.Computer.FileSystem.DirectoryExists(YEARPATH) = True Then
            Shell("Explorer.exe """ & YEARPATH & """", AppWinStyle.MaximizedFocus)
        End If

    End Sub


    Private Sub ENTRYSECURITYToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ENTRYSECURITYToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        FrmLock.Show()
    End Sub

    Private Sub MOVEACCOUNTToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MOVEACCOUNTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        FrmMoveDet.Show()
    End Sub

    ''' <summary>
    ''' Each toolbar button reuses the menu handler, which sets ShButton to False and calls Show;
    ''' ShButton becomes True only after that handler returns, so it marks a toolbar launch once
    ''' Show has been called.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        LedgerAccounToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub


    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        OPENINGBALANCEToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        CHEQUEENTRYToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        PAYINSLIPToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        CASHRECEIVEDToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        CASHPAIDToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        JOURNALVOUCHERToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        GSTSETUPToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        ANNUALFINALSTATEMENTToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        SALESINVOICEToolStripMenuItem1_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        PURCHASEINVOICEToolStripMenuItem1_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        GEBERALLEDGERToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub




    Private Sub ToolStripButton17_Click(sender As Object, e As EventArgs) Handles ToolStripButton17.Click
        Shell("CALC", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Opens the entry security form through its menu handler and then marks the launch as coming
    ''' from the toolbar.
    ''' </summary>
    Private Sub ToolStripButton16_Click(sender As Object, e As EventArgs) Handles ToolStripButton16.Click
        ENTRYSECURITYToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    ''' <summary>
    ''' RJOUR serves both the journal register and the daily account book, chosen by Flag.
    ''' </summary>
    Private Sub JOURNALREGISTERToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JOURNALREGISTERToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        RJOUR.Flag = RJOUR.RJVOUCHER
        RJOUR.Show()
    End Sub

    Private Sub DAILYACCOUNTBOOKToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DAILYACCOUNTBOOKToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        RJOUR.Flag = RJOUR.RDAILYACC
        RJOUR.Show()
    End Sub

    Private Sub TRIALBALANCEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TRIALBALANCEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RTRIAL.Show()
    End Sub

    Private Sub ACCOUNTBALANCELISTToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ACCOUNTBALANCELISTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RBAL.Show()
    End Sub

    ''' <summary>
    ''' This button opens the daily account book report (RJOUR with RDAILYACC), not the daily
    ''' accounts entry view that opens LedgerBook.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        DAILYACCOUNTBOOKToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub





    ''' <summary>
    ''' Debit and credit notes share DCNote and differ only in OptionFlag.
    ''' </summary>
    Private Sub DEBITNOTEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DEBITNOTEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        DCNote.OptionFlag = Transactions.L_DNOTE
        DCNote.Show()
    End Sub

    Private Sub CREDITNOTEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CREDITNOTEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        DCNote.OptionFlag = Transactions.L_CNOTE
        DCNote.Show()
    End Sub

    ''' <summary>
    ''' Account merge, schedule merge, previous balances, report manager and printer setup all
    ''' follow the plain hide-then-show pattern with no mode flag.
    ''' </summary>
    Private Sub MERGEACCOUNTToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MERGEACCOUNTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        MergeAcc.Show()
    End Sub

    Private Sub SCHEDULETOSCHEDULEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SCHEDULETOSCHEDULEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        MergeGrp.Show()
    End Sub

    Private Sub CFPREVBALANCESToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CFPREVBALANCESToolStripMenuItem.Click
        ToolStrip2.Visible = False
        PrevData.Show()
    End Sub

    Private Sub REPORTMANAGERToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles REPORTMANAGERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RepMgr.Show()
    End Sub

    Private Sub PRINTERSETUPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PRINTERSETUPToolStripMenuItem.Click
        ToolStrip2.Visible = False
        PrintSetup.Show()
    End Sub

    ''' <summary>
    ''' The mail merge form is opened as a menu launch; toolbar button 14 reuses it and then sets
    ''' ShButton to True.
    ''' </summary>
    Private Sub MAILMERGEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MAILMERGEToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        Email.Show()

    End Sub

    ''' <summary>
    ''' ShowDialog is modal: the toolbar stays visible, HookWindows skips modal windows, and this
    ''' call blocks until the signer is closed.
    ''' </summary>
    Private Sub PDFSIGNERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PDFSIGNERToolStripMenuItem.Click
        PdfSigner.ShowDialog()
    End Sub


    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles ToolStripButton14.Click
        MAILMERGEToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    ''' <summary>
    ''' Schedule opens in its TRANSACTION mode, like the ledger account form.
    ''' </summary>
    Private Sub SCHEDULESToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SCHEDULESToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        Schedule.OptionFlag = Schedule.TRANSACTION
        Schedule.Show()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        SCHEDULESToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    ''' <summary>
    ''' LinkId is reset to 0 on each menu launch, so no link from an earlier opening remains.
    ''' </summary>
    Private Sub TDSDETAILSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TDSDETAILSToolStripMenuItem.Click
        ToolStrip2.Visible = False
        MapDet.LinkId = 0
        MapDet.Show()
    End Sub

    Private Sub ToolStripButton18_Click(sender As Object, e As EventArgs) Handles ToolStripButton18.Click
        TDSDETAILSToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    ''' <summary>
    ''' RVATREG serves both VAT registers, chosen by Flag.
    ''' </summary>
    Private Sub VATREGISTERPURCHToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VATREGISTERPURCHToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RVATREG.Flag = Transactions.T_PURCHASE
        RVATREG.Show()
    End Sub

    Private Sub VATREGISTERSALESToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VATREGISTERSALESToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RVATREG.Flag = Transactions.T_SALES
        RVATREG.Show()
    End Sub

    ''' <summary>
    ''' The service tax register is always opened with the sales constant.
    ''' </summary>
    Private Sub SERVICETAXREGISTERToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SERVICETAXREGISTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RSTAXREG.Flag = Transactions.T_SALES
        RSTAXREG.Show()

    End Sub

    ''' <summary>
    ''' FrmMon serves both monthly statements; Flag picks bank here and cash below.
    ''' </summary>
    Private Sub MONTHLYBANKSTATEMENTToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MONTHLYBANKSTATEMENTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        FrmMon.Flag = FrmMon.RBANK
        FrmMon.Show()
    End Sub

    Private Sub MONTHLYCASHSTATEMENTToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MONTHLYCASHSTATEMENTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        FrmMon.Flag = FrmMon.RCASH
        FrmMon.Show()
    End Sub
End Class

End Namespace
