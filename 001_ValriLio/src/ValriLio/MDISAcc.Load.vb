' Sets up the main MDI window when it loads. The form is hidden first. Every menu item, toolbar
' button and panel is then set from permission flags and from company, setup and mode values held
' in shared state, and the form is shown before further year- and mode-dependent changes run.
' Later blocks overwrite values set by earlier ones, so the order of steps decides what ends up
' visible: permission flags, then the accountant and cash-mode restrictions, then composite and
' setup options, then the invoice-only whitelist. When a year folder has no setup marker file,
' loading opens the software setup window through the same click handler the menu uses, then
' writes the marker.
Imports myGTOOL.GstTool
Imports ValriLio.Tool
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class MDISAcc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once on the form's Load event. Visibility is built up in a fixed sequence, and because
    ''' each later assignment replaces an earlier one, moving a block up or down changes which rule
    ''' wins for a shared item.
    ''' </summary>
    Private Sub MDIForm_Load(ByVal sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' This flag is never changed in this method, so the check at the year threshold further
        ' down reduces to DashBoardOpt alone.
        Dim SerNook As Boolean = True
        ' Keeps the window hidden while dozens of items are toggled, so the user never sees a
        ' half-configured menu; it is shown again just before the first-run setup check.
        Me.Hide()

        FormSkin.Form_Skin(Me, False)
        ' Pins the window to the top-left corner of the screen after skinning.
        Me.Left = 0
        Me.Top = 0

        ' Each permission line copies one flag into one item. IIf returns Object and evaluates
        ' both branches; here both branches are constants, so the result is simply the flag's
        ' truth value.
        PAYINSLIPToolStripMenuItem.Visible = IIf(LViewBank = True, True, False)

        CHEQUEENTRYToolStripMenuItem.Visible = IIf(LViewBChq = True, True, False)
        CASHRECEIVEDToolStripMenuItem.Visible = IIf(LViewCash = True, True, False)
        CASHPAIDToolStripMenuItem.Visible = IIf(LViewCPaid = True, True, False)
        JOURNALVOUCHERToolStripMenuItem.Visible = IIf(LViewJV = True, True, False)
        SALESINVOICEToolStripMenuItem.Visible = IIf(LViewInv = True, True, False)
        PURCHASEINVOICEToolStripMenuItem.Visible = IIf(LViewPurc = True, True, False)
        ' These three items follow both invoice permissions together: if either sales or purchase
        ' invoices may be viewed, they are shown.
        ToolStripMenuItem9.Visible = IIf((LViewInv = True) Or (LViewPurc = True), True, False)
        ToolStripMenuItem8.Visible = IIf((LViewInv = True) Or (LViewPurc = True), True, False)
        ToolStripMenuItem16.Visible = IIf((LViewInv = True) Or (LViewPurc = True), True, False)

        BANKBOOKToolStripMenuItem.Visible = IIf(LRBank = True, True, False)
        CASHBOOKToolStripMenuItem.Visible = IIf(LRCash = True, True, False)
        JOURNALREGISTERToolStripMenuItem.Visible = IIf(LRJV = True, True, False)
        DAILYACCOUNTBOOKToolStripMenuItem.Visible = IIf(LRDAc = True, True, False)
        GEBERALLEDGERToolStripMenuItem.Visible = IIf(LRGenLed = True, True, False)
        ' Needs at least one book report and at least one register report together. Example: with
        ' LRBank True and LRPReg, LRSReg and LROutReg all False, the And fails and the item is
        ' hidden.
        ToolStripMenuItem5.Visible = IIf(((LRBank = True) Or (LRCash = True) Or (LRJV = True) Or (LRDAc = True) Or (LRGenLed = True)) And ((LRPReg = True) Or (LRSReg = True) Or (LROutReg = True)), True, False)
        PURCHASEREGISTERToolStripMenuItem.Visible = IIf(LRPReg = True, True, False)
        SALESREGISTERToolStripMenuItem.Visible = IIf(LRSReg = True, True, False)
        OUTSTANDINGREGISTERToolStripMenuItem.Visible = IIf(LROutReg = True, True, False)

        ' Same pattern as above: shown only when some register report is allowed and the trader
        ' stock report is also allowed.
        ToolStripMenuItem6.Visible = IIf(((LRPReg = True) Or (LRSReg = True) Or (LROutReg = True)) And (LRStkTrd = True), True, False)
        STOCKREPORTSTRADERToolStripMenuItem.Visible = IIf(LRStkTrd = True, True, False)

        VATREGISTERPURCHToolStripMenuItem.Visible = IIf(LRVATP = True, True, False)
        VATREGISTERSALESToolStripMenuItem.Visible = IIf(LRVATS = True, True, False)
        SERVICETAXREGISTERToolStripMenuItem.Visible = IIf(LRSTReg = True, True, False)
        ToolStripMenuItem12.Visible = IIf(LRSTReg = True, True, False)
        SOFTWARESETUPToolStripMenuItem.Visible = IIf(LViewSetup = True, True, False)
        GSTSETUPToolStripMenuItem.Visible = IIf(LViewSetup = True, True, False)
        ToolStripMenuItem38.Visible = IIf(LViewSetup = True, True, False)

        ' Every GST outstanding and due item, plus the two pay and receive buttons, follows the
        ' single outstanding-register permission.
        GSTOUTSTANDINGSALESToolStripMenuItem.Visible = IIf(LROutReg = True, True, False)
        GSTOUTSTANDINGPURCHASEToolStripMenuItem.Visible = IIf(LROutReg = True, True, False)
        GSTSALESDUEINVOICELETTERToolStripMenuItem.Visible = IIf(LROutReg = True, True, False)
        GSTSALESINVOICEDUEREGISTERToolStripMenuItem.Visible = IIf(LROutReg = True, True, False)
        GSTPURCHASEDUEREGISTERToolStripMenuItem.Visible = IIf(LROutReg = True, True, False)
        btnPayD.Visible = IIf(LROutReg = True, True, False)
        btnRecD.Visible = IIf(LROutReg = True, True, False)

        TRIALBALANCEToolStripMenuItem.Visible = IIf(LRTrial = True, True, False)
        ToolStripMenuItem11.Visible = IIf((LRTrd = True) Or (LRPnl = True) Or (LRTrial = True) Or (LRBS = True), True, False)

        SALESINVOICEToolStripMenuItem1.Visible = IIf(LViewInv = True, True, False)
        PURCHASEINVOICEToolStripMenuItem1.Visible = IIf(LViewPurc = True, True, False)
        GSTSETUPToolStripMenuItem.Visible = IIf(LViewSetup = True, True, False)
        GSTPURCHASEREGISTERToolStripMenuItem.Visible = IIf(LRPReg = True, True, False)
        GSTSALESREGISTERToolStripMenuItem.Visible = IIf(LRSReg = True, True, False)
        ' Cheque setup depends only on ChequePrint.exe sitting in the application's startup
        ' folder, not on any permission flag.
        CHEQUESETUPToolStripMenuItem.Visible = My.Computer.FileSystem.FileExists(System.Windows.Forms.Application.StartupPath & "\ChequePrint.exe")
        ToolStripButton5.Visible = IIf(LViewBank = True, True, False)
        ToolStripButton4.Visible = IIf(LViewBChq = True, True, False)
        ToolStripButton6.Visible = IIf(LViewCash = True, True, False)
        ToolStripButton8.Visible = IIf(LViewCPaid = True, True, False)
        ToolStripButton7.Visible = IIf(LViewJV = True, True, False)
        ToolStripButton9.Visible = IIf(LRDAc = True, True, False)
        ToolStripButton10.Visible = IIf(LRGenLed = True, True, False)
        ToolStripButton12.Visible = IIf(LViewPurc = True, True, False)
        ToolStripButton13.Visible = IIf(LViewInv = True, True, False)

        ' The online button is hidden as soon as any one of the three flags is set.
        ToolStripOnline.Visible = IIf(IsGARROLINAccountant Or IsGARROLINCall Or IsVelvetiaCall, False, True)

        tStripNeMo.BorderSides = ToolStripStatusLabelBorderSides.None
        tStripNeMo.Text = ""

        ' The date is formatted as day/month/year and followed by the long time string, taken once
        ' at load.
        tstripDTtime.Text = Format(Now.Date, "dd/MM/yyyy") & " " & Now.ToLongTimeString
        ' In VB, + binds tighter than &, so Val(CurrYear) + 1 is added first and then joined. A
        ' year value Y therefore shows as "FY Y-(Y+1)". Val takes only the leading numeric part of
        ' CurrYear.
        tStripFYear.Text = "FY " & Val(CurrYear) & "-" & Val(CurrYear) + 1
        ' DayOfWeek counts Sunday as 0, while WeekdayName counts 1 to 7 with Sunday as 1 when
        ' FirstDayOfWeek.Sunday is given; the +1 bridges the two. Example: Wednesday is 3, passed
        ' as 4, which gives "Wednesday". The tooltip reads DateToday, not Now.
        tstripDTtime.ToolTipText = WeekdayName(DateToday.DayOfWeek + 1, False, FirstDayOfWeek.Sunday)

        lblDedrNm.Text = CmpName
        ' Each caption prefix is added only when the company field has text; otherwise the label
        ' is left blank instead of showing a bare prefix.
        lblDmobil.Text = IIf(CmpCMob <> "", "M: " & CmpCMob, "")
        lblDpan.Text = IIf(CmpPAN <> "", "PAN: " & CmpPAN, "")
        lblDtan.Text = IIf(CmpSTNo <> "", "TIN: " & CmpSTNo, "")
        lblGSTIn.Text = IIf(CmpGSTIN <> "", "GSTIN: " & CmpGSTIN, "")
        lblStatus.Text = CmpStatus
        lblUsrName.Text = CurrUserName

        ClearAllConditions()

        ' The button caption carries the numeric company ID as text.
        BtnOpnFld.Text = CompanyID.ToString

        ' The accountant restriction runs after the permission lines, so it hides items even where
        ' a permission flag had shown them. It also forces the bank-for-invoice item and the
        ' imports button visible.
        If IsGARROLINAccountant = True Then
            btnNoteWriter.Visible = False
            BANKFORINVOICEToolStripMenuItem.Visible = True
            toolstripTools.Visible = False
            toolstripAnnualState.Visible = False
            GREPORTToolStripDropDownButton1.Visible = False
            ToolStripAnalysis.Visible = False
            ToolStrip1.Visible = False
            IMPORTSToolStripButton1.Visible = True
            DAILYACCOUNTSToolStripMenuItem.Visible = False
            LEDGERBOOKToolStripMenuItem.Visible = False
            CHEQUEENTRYToolStripMenuItem.Visible = False
            JOURNALVOUCHERToolStripMenuItem.Visible = False
            OPENINGBALANCEToolStripMenuItem.Visible = False
            SCHEDULESToolStripMenuItem.Visible = False
            GOODSONLINEToolStripMenuItem.Visible = False
            PURCHASEINVOICEToolStripMenuItem.Visible = False
            PURCHASERETURNToolStripMenuItem.Visible = False
            SALESRETURNToolStripMenuItem.Visible = False
            DEBITNOTEToolStripMenuItem.Visible = False
            CREDITNOTEToolStripMenuItem.Visible = False
            TDSDETAILSToolStripMenuItem.Visible = False
            PURCHASEREGISTERToolStripMenuItem.Visible = False
            SALESREGISTERToolStripMenuItem.Visible = False
            OUTSTANDINGREGISTERToolStripMenuItem.Visible = False
            STOCKREPORTSTRADERToolStripMenuItem.Visible = False
            VATREGISTERPURCHToolStripMenuItem.Visible = False
            VATREGISTERSALESToolStripMenuItem.Visible = False
            SERVICETAXREGISTERToolStripMenuItem.Visible = False
            MONTHLYPURCHASESALESToolStripMenuItem.Visible = False
            SERVICETAXSUMMARYToolStripMenuItem.Visible = False
            VATSUMMARYToolStripMenuItem.Visible = False
            VATSERVICETAXSUMMARYToolStripMenuItem.Visible = False
            VATCSVRETURNToolStripMenuItem.Visible = False
            SALESINVOICEDATAToolStripMenuItem.Visible = False
            PURCHASEINVOICEDATAToolStripMenuItem.Visible = False
            OUTSTANDINGSALESToolStripMenuItem.Visible = False
            OUTSTANDINGPURCHASEToolStripMenuItem.Visible = False
            GOODSONLINEToolStripMenuItem.Visible = False
            EINVOICEToolStripMenuItem1.Visible = False
            BtnOpnFld.Visible = False
            ENTRYSECURITYToolStripMenuItem.Visible = False
            CASHPAIDToolStripMenuItem.Visible = False
            GRETURNToolstrip.Visible = False

        End If

        ' Runs after the accountant block. When both modes are set, the imports button that the
        ' accountant block made visible is hidden here again.
        If DscCashFlag = True Then
            IMPORTSToolStripButton1.Visible = False

            GOODSONLINEToolStripMenuItem.Visible = False
            OPENINGGOODSENTRYToolStripMenuItem.Visible = False
            PRICELISTOFGOODSToolStripMenuItem.Visible = False
            PURCHASERETURNToolStripMenuItem.Visible = False
            SALESRETURNToolStripMenuItem.Visible = False
            PURCHASEINVOICEToolStripMenuItem.Visible = False

            DEBITNOTEToolStripMenuItem.Visible = False
            CREDITNOTEToolStripMenuItem.Visible = False

            CASHPAIDToolStripMenuItem.Visible = False
            EINVOICEToolStripMenuItem1.Visible = False
            toolstripMasters.Visible = False
            BtnOpnFld.Visible = False
            ENTRYSECURITYToolStripMenuItem.Visible = False

        End If

        ' Shown before the setup check, so the setup window opened below appears over a visible
        ' main form.
        Me.Show()

        ' The dashboard panel follows the DashBoardOpt setting; the accountant and invoice-only
        ' branches below can still hide it afterwards.
        PnlDetail.Visible = DashBoardOpt

        ' The marker file is kept per year folder, so each new year path triggers setup once. The
        ' handler opens setup modelessly, so "SET" is written (overwriting, not appending) right
        ' away, not after the user finishes setup.
        If My.Computer.FileSystem.FileExists(YEARPATH & "\SETUP.stp") = False Then
            SOFTWARESETUPToolStripMenuItem_Click(sender, e)
            My.Computer.FileSystem.WriteAllText(YEARPATH & "\SETUP.stp", "SET", False)
        End If

        ' The inner checks sit inside this condition. IsGARROLINCall therefore has an effect only
        ' when IsGARROLINFlag or IsGARROLINAccountant is also true.
        If IsGARROLINFlag Or IsGARROLINAccountant Then
            BANKFORINVOICEToolStripMenuItem.Visible = True
            If IsGARROLINAccountant Then
                ' Overrides the dashboard setting applied just after the form was shown.
                PnlDetail.Visible = False
                TabControl1.Visible = False
                btnChangeYear.Visible = False
                HotkeyTool.Visible = False
                LEDGERACSCHEDULEToolStripMenuItem.Visible = False
                IMPORTEXCELSETUPToolStripMenuItem.Visible = False
                IMPORTMASTERFROMEASYOFFICEToolStripMenuItem.Visible = False
                IMPORTMASTERFROMEASYVATToolStripMenuItem.Visible = False
                GOODSSUMMARYToolStripMenuItem.Visible = False
                OPENINGGOODSENTRYToolStripMenuItem1.Visible = False
                GOODSMASTERToolStripMenuItem.Visible = False
                PURCHASEINVOICEToolStripMenuItem1.Visible = False
                SUPPLIERToolStripMenuItem.Visible = False
                AGENTToolStripMenuItem.Visible = False
                FIXEDASSETToolStripMenuItem.Visible = False
                EXPENSEToolStripMenuItem.Visible = False
                INCOMEToolStripMenuItem.Visible = False
                BANKToolStripMenuItem.Visible = False
                EMPLOYEEToolStripMenuItem.Visible = False
                LedgerAccounToolStripMenuItem.Visible = False
                GSTSETUPToolStripMenuItem.Visible = False
                EXPORTGSTDATAToolStripMenuItem.Visible = False
                GREPORTToolStripDropDownButton1.Visible = False
                EXPENDITUREDETAILToolStripMenuItem.Visible = False
                CAPITALEXPENDITUREDETAILToolStripMenuItem.Visible = False
                GSTSETUPLEDGERACToolStripMenuItem.Visible = False
                LEDGERACSCHEDULEToolStripMenuItem.Visible = False
            End If

            If IsGARROLINCall Then
                toolstripTransactions.Visible = False
                ToolStripGST.Visible = False
                IMPORTSToolStripButton1.Visible = False
                GOODSMASTERToolStripMenuItem.Visible = False
            End If

        End If

        ' In composite mode the composite exports are enabled and GSTR-1, GSTR-2 and 3B are
        ' disabled. Otherwise only the composite exports are disabled, and the three regular
        ' exports keep whatever Enabled state the designer gave them.
        If CompArr(CREGCOMPOSITE) = "Y" Then
            EXPORTTOGSTR4GOVTSHEETToolStripMenuItem.Enabled = True
            EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem.Enabled = True
            EXPORTTOCMP08SHEETToolStripMenuItem.Enabled = True

            EXPORTGSTR1ToolStripMenuItem.Enabled = False
            EXPORTTOGSTR2GOVTSHEETToolStripMenuItem.Enabled = False
            GST3BToolStripMenuItem.Enabled = False
        Else
            EXPORTTOGSTR4GOVTSHEETToolStripMenuItem.Enabled = False
            EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem.Enabled = False
            EXPORTTOCMP08SHEETToolStripMenuItem.Enabled = False
        End If

        ' Each optional module needs its setup switch set to "Y" and a current year at or above
        ' the threshold. A "Y" with an earlier year still leaves the item disabled.
        tAGENCY.Enabled = IIf(GSetupArr(GAGENCYOPT) = "Y" And CurrYear >= 2017, True, False)
        tJobwork.Enabled = IIf(GSetupArr(GJOBWORKOPT) = "Y" And CurrYear >= 2017, True, False)
        tGarment.Enabled = IIf(GSetupArr(GGARMYN) = "Y" And CurrYear >= 2017, True, False)
        ttouropertor.Enabled = IIf(GSetupArr(GTOURFLAG) = "Y" And CurrYear >= 2017, True, False)

        ' Enabled only when the party-wise goods setup option is "Y".
        PARTYWISEGOODSToolStripMenuItem.Enabled = IIf(GSetupArr(GPARTYGDS) = "Y", True, False)

        ToolStrip2.Focus()

        If IsGARROLINAccountant Then
            btnNoteWriter.Visible = False
        End If

        ' From the threshold year on, the old-year-due checkbox depends on the dashboard option
        ' and maintenance is hidden. Earlier years get the reverse.
        If CurrYear >= 2018 Then
            ChkOldYrDue.Visible = SerNook And DashBoardOpt
            toolstripMaintenance.Visible = False
        Else
            ChkOldYrDue.Visible = False
            toolstripMaintenance.Visible = True
        End If

        ' Day and month are tested separately, and both must exceed their limits. A day of 10
        ' fails in every month, whatever the month value is. When the test passes, it undoes the
        ' agency enabling done above.
        If Now.Date.Day > 15 And Now.Date.Month > 8 And CurrYear >= 2018 Then
            tAGENCY.Enabled = False
        End If

        ' Reads the company's status row by CompanyID and upper-cases both sides, so "firm",
        ' "Firm" and "FIRM" all enable the partner menu.
        If GetValue(structM.Con, "SELECT ITSTATUS FROM COMPANY WHERE SRNO=" & CompanyID, True).ToString.ToUpper = "Firm".ToUpper Then
            PARTNERToolStripMenuItem.Enabled = True
        Else
            PARTNERToolStripMenuItem.Enabled = False
        End If

        ' Only background colours change in this mode; visibility is unaffected.
        If IsHDFlag Then
            Label3.BackColor = Color.LightYellow
            Label5.BackColor = Color.LightYellow
            PnlButtons.BackColor = Color.LightYellow
            pnlHotKey.BackColor = Color.LightYellow
        End If

        ' Each year flag adds its year label to the year selector only when IndexOf reports -1, so
        ' the label appears once even if the list already holds it.
        If IsYr2019 Then
            If cboCurrYear.Items.IndexOf("2019 - 2020") = -1 Then
                cboCurrYear.Items.Add("2019 - 2020")
            End If
        End If

        If IsYr2020 Then
            If cboCurrYear.Items.IndexOf("2020 - 2021") = -1 Then
                cboCurrYear.Items.Add("2020 - 2021")
            End If
        End If

        If IsYr2021 Then
            If cboCurrYear.Items.IndexOf("2021 - 2022") = -1 Then
                cboCurrYear.Items.Add("2021 - 2022")
            End If
        End If

        If IsYr2022 Then
            If cboCurrYear.Items.IndexOf("2022 - 2023") = -1 Then
                cboCurrYear.Items.Add("2022 - 2023")
            End If
        End If

        If IsYr2023 Then
            If cboCurrYear.Items.IndexOf("2023 - 2024") = -1 Then
                cboCurrYear.Items.Add("2023 - 2024")
            End If
        End If

        If IsYr2024 Then
            If cboCurrYear.Items.IndexOf("2024 - 2025") = -1 Then
                cboCurrYear.Items.Add("2024 - 2025")
            End If
        End If

        ' Invoice-only mode hides most navigation. The loops below then hide every dropdown entry
        ' not on a keep-list, matched by control Name.
        If InvoiceOptionOnly Then
            ToolStrip1.Visible = False
            PnlDetail.Visible = False
            ChkOldYrDue.Visible = False
            TabControl1.TabPages(1).Visible = False
            toolstripMaintenance.Visible = False
            GREPORTToolStripDropDownButton1.Visible = False
            toolstripAnnualState.Visible = False

            pnlHotKey.Visible = False
            pnlQuickEntry.Visible = False
            LedgerAccounToolStripMenuItem.Visible = False
            SCHEDULESToolStripMenuItem.Visible = False
            GOODSITEMSToolStripMenuItem.Visible = False
            EMPLOYEEToolStripMenuItem.Visible = False
            FIXEDASSETToolStripMenuItem.Visible = False
            CHEQUESETUPToolStripMenuItem.Visible = False

            ToolStripDropDownButton1.Visible = False
            PnlButtons.Visible = False
            DAILYACCOUNTSToolStripMenuItem.Visible = False

            TDSDETAILSToolStripMenuItem.Visible = False
            BANKFORINVOICEToolStripMenuItem.Visible = False
            ToolStripMenuItem14.Visible = False
            JOURNALVOUCHERToolStripMenuItem.Visible = False
            EXPORTGSTDATAToolStripMenuItem.Visible = False

            ' Listed entries are skipped, not made visible, so they keep whatever visibility
            ' earlier steps gave them. For example, software setup still follows LViewSetup. Every
            ' other tools entry is hidden.
            For tm As Integer = 0 To toolstripTools.DropDownItems.Count - 1
                Dim chName = toolstripTools.DropDownItems.Item(tm).Name
                If chName = MAILMERGEToolStripMenuItem.Name OrElse
                    chName = CALCULATORToolStripMenuItem.Name OrElse
                    chName = DATARECTIFIERToolStripMenuItem.Name OrElse
                    chName = MASTERDATARECTIFYToolStripMenuItem.Name OrElse
                    chName = BALANCEVERIFIERToolStripMenuItem.Name OrElse
                    chName = ToolStripMenuItem38.Name OrElse
                    chName = SOFTWARESETUPToolStripMenuItem.Name OrElse
                    chName = CFPREVBALANCESToolStripMenuItem.Name OrElse chName = EINVOICEToolStripMenuItem.Name Then
                    Continue For
                End If
                toolstripTools.DropDownItems.Item(tm).Visible = False

            Next

            ' Only the three master-import entries survive this pass over the imports dropdown.
            For tm As Integer = 0 To IMPORTSToolStripButton1.DropDownItems.Count - 1
                Dim chName = IMPORTSToolStripButton1.DropDownItems.Item(tm).Name
                If chName = IMPORTMASTERFROMEASYOFFICEToolStripMenuItem.Name OrElse
                chName = IMPORTMASTERFROMEASYVATToolStripMenuItem.Name OrElse chName = IMPORTMASTERFROMEASYGSTToolStripMenuItem.Name Then
                    Continue For
                End If
                IMPORTSToolStripButton1.DropDownItems.Item(tm).Visible = False

            Next

            ' Removing the page shifts later pages down, so after this call index 1 refers to what
            ' used to be the third page.
            TabControl1.TabPages.RemoveAt(1)

            ' Same keep-list pattern for the GST dropdown: invoice, note, setup, order, quotation,
            ' expenditure, challan and e-invoice entries keep their state, and the rest are
            ' hidden.
            For MD As Integer = 0 To ToolStripGST.DropDownItems.Count - 1
                Dim mdName = ToolStripGST.DropDownItems.Item(MD).Name

                If mdName = PURCHASEINVOICEToolStripMenuItem1.Name OrElse
                    mdName = SALESINVOICEToolStripMenuItem1.Name OrElse
                    mdName = CREDITNOTEToolStripMenuItem1.Name OrElse
                    mdName = DEBITNOTEToolStripMenuItem1.Name OrElse
                    mdName = GSTSETUPToolStripMenuItem.Name OrElse
                    mdName = ORDERFORMToolStripMenuItem.Name OrElse
                    mdName = QUATATIONToolStripMenuItem.Name OrElse
                    mdName = EXPENDITUREDETAILToolStripMenuItem.Name OrElse
                    mdName = CAPITALEXPENDITUREDETAILToolStripMenuItem.Name OrElse
                    mdName = DELIVERYCHALLANToolStripMenuItem.Name OrElse
                    mdName = DELIVERYCHALLANPURCHASEToolStripMenuItem.Name OrElse mdName = EINVOICEToolStripMenuItem1.Name Then
                    Continue For
                End If
                ToolStripGST.DropDownItems.Item(MD).Visible = False

            Next

        End If

        ' Applies only when the summary flag equals 1. Both detail grids are skinned, then
        ' enlarged with taller rows and headers and larger Arial fonts.
        If SetupArr(SGSUMFLAG) = 1 Then
            FormSkin.DGridSkin(DgGSDet, -1)
            FormSkin.DGridSkin(DgBCDet, -1)
            Try
                ' The description column's width is saved into DefColwidth before the fonts
                ' change, keeping the grid's original width on record.
                DefColwidth = DgGSDet.Columns(DgGSDescr.Index).Width

                DgGSDet.RowTemplate.Height = 25
                DgGSDet.ColumnHeadersHeight = 32
                DgGSDet.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Arial", 14)
                DgGSDet.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                DgGSDet.DefaultCellStyle.Font = New Drawing.Font("Arial", 12, FontStyle.Regular)

                DgBCDet.RowTemplate.Height = 25
                DgBCDet.ColumnHeadersHeight = 32
                DgBCDet.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Arial", 14)
                DgBCDet.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                DgBCDet.DefaultCellStyle.Font = New Drawing.Font("Arial", 12, FontStyle.Regular)
            Catch

            End Try

        End If

        ' From the threshold year on, the goods items menu is hidden, whatever the invoice-only or
        ' permission steps set.
        If CurrYear >= 2021 Then
            GOODSITEMSToolStripMenuItem.Visible = False
        End If

        ' This is the method's final step, so no earlier branch can leave the tab control visible
        ' for accountant users.
        If IsGARROLINAccountant Then
            TabControl1.Visible = False
        End If

    End Sub



    ''' <summary>
    ''' Also called directly from the load routine with the Load event's sender and arguments. It
    ''' clears ShButton, hides the main toolbar strip, and opens SoftSetup modelessly, so control
    ''' returns at once.
    ''' </summary>
    Private Sub SOFTWARESETUPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SOFTWARESETUPToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        SoftSetup.Show()
    End Sub
End Class
End Namespace
