' Configures the invoice entry form for its current mode each time it loads: sales, purchase,
' debit or credit note, analysis views, and the courier, logistic, tour, garment, jewellery and
' job-expense variants. It reads the setup arrays (GstTool.GSetupArr, SetupArr, CompArr) and the
' mode flags to show, hide and caption labels, inputs and grid columns. It also fills in the
' lookup textboxes' data source, filter, field list, widths and headers, and loads the party
' master grid. Then it builds the base query strings and either opens a new entry or fills the
' invoice list. Many controls are set more than once, so the last assignment in the method decides
' what the user sees. Any exception inside the main Try skips every later step and shows a message
' box.
Imports mySWTOOL.melraRel.ToolModule
Imports ValriLio.GstTool
Imports ValriLio.Tool

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the whole setup in one pass. The form is hidden near the start and shown with
    ''' MyBase.Show near the end, so most visibility and caption changes are made before it appears.
    ''' The main Try/Catch ends the setup at the first exception, and only the eInvoice button line
    ''' after it still runs.
    ''' </summary>
    Private Sub GPurcSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Hidden first; it is shown again near the end only for EntType 2, when A5Format is off
        ' and CurrYear is 2020 or later.
        chkDBManual.Visible = False

        ' Appends a "No tax" entry to the first tax combo each time the load handler runs.
        CboTAXES1.Items.Add("No tax")

        ' If the setup lookup throws, the local Catch swallows it and the three amount columns
        ' keep their designer format.
        Try
            ' "N2" shows two decimals with group separators, so 1234.5 displays as 1,234.50.
            If GstTool.GSetupArr(GAMT2DEC) = "Y" Then '20-Sep-2007
                DGrdLst.Columns("DgAMOUNT").DefaultCellStyle.Format = "N2"
                DGrdLst.Columns("DgDISCV").DefaultCellStyle.Format = "N2"
                DGrdLst.Columns("DgAMTAFTDISC").DefaultCellStyle.Format = "N2"
            End If
        Catch
        End Try
        ' Reads SetupArr rather than GstTool.GSetupArr. VB's And evaluates both sides, so the
        ' setup lookup runs even when the form is not in sales mode.
        If SetupArr(SINVGDCOMM) = "Y" And OptionFlag = OPTSALES Then
            FormSkin.DGridSkin(DgGDComm, -1)
            btnRateDet.Visible = True
            TxtGdCommAmt.Enabled = False
        End If
        ' The challan-with-rate button appears only when none of A5Format, GarmFlag, purchase,
        ' debit note or credit note applies, which in practice means ordinary sales.
        If A5Format Or GarmFlag Or OptionFlag = OPTPURCHASE Or OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE Then
            BtnChalwithRate.Visible = False
        Else
            BtnChalwithRate.Visible = True
        End If

        ' Everything from here to the final Catch is one protected block. An exception stops the
        ' remaining configuration, including the list fill and MyBase.Show.
        Try
            ' Keeps the form hidden while controls are rearranged; MyBase.Show further down makes
            ' it visible again.
            Me.Hide()
            SetFrmLocation(Me, -1, -1, -1, True)
            ' Stores the party panel's width as laid out at load into PnlPartyWidth, where other
            ' members of the class can read it.
            PnlPartyWidth = PnlParty.Width

            ' IIf returns an Object, which is converted to Boolean on assignment. For example,
            ' CurrYear 2018 shows the e-way bill button and 2017 hides it.
            btnEWB.Visible = IIf(CurrYear > 2017, True, False)

            ' Courier mode runs after the year check, so its hiding of btnEWB always wins over the
            ' line above.
            If CourierFlag Then
                PnlCourier.Visible = True

                LblGSTRate1.Visible = True
                TxtGSTRate1.Visible = True

                LblGstPrc1.Visible = True

                btnEWB.Visible = False
                BtnOrdDet.Visible = False

                ' Adds the courier-specific columns; this happens only in courier mode.
                AddColCourier()
            End If

            ' Both half-copy checkboxes start hidden, and only the sales branch of the Select
            ' below shows ChkHalf, and only outside analysis mode.
            ChkHalf.Visible = False
            ChkHalf2Copy.Visible = False

            ' DirectFillFlag later decides where the analysis-mode column reordering is applied:
            ' before the data source is set, or after it.
            DirectFillFlag = IIf(GstTool.GSetupArr(GBINDPSGRID) = "Y", True, False)

            ' In jewellery mode the discount caption is replaced by the configured other-charge
            ' title, and the discount inputs are swapped for the other-charge rate and value
            ' inputs.
            Jwellaryflag = IIf(GstTool.GSetupArr(GJWELLARY) = "Y", True, False)
            If Jwellaryflag Then
                LblGDISC.Text = GstTool.GSetupArr(GJTIOTHCHRG)

                TxtGDISC.Visible = False
                TxtDiscAmt.Visible = False

                TxtGOthChrgRt.Visible = True
                TxtGOthChrgVl.Visible = True
            End If

            ' Logistic captions come from setup. Each label and input pair is shown only when its
            ' configured caption is non-blank, and the label text is then set to that same
            ' caption, so a hidden pair carries an empty caption.
            If Logisticflag Then
                LblSailed.Visible = GstTool.GSetupArr(GLCDATE1) <> ""
                DtSailed.Visible = GstTool.GSetupArr(GLCDATE1) <> ""

                ' GLOGISTIC is compared as a number, so its setup text must be numeric. A
                ' non-numeric value raises a conversion error that lands in the outer Catch and
                ' ends the setup.
                If GstTool.GSetupArr(GLOGISTIC) > 0 Then
                    Label133.Visible = GstTool.GSetupArr(GLCTEXT1) <> ""
                    TxtShipRefNo.Visible = GstTool.GSetupArr(GLCTEXT1) <> ""

                    Label135.Visible = GstTool.GSetupArr(GLCTEXT2) <> ""
                    TxtPortDest.Visible = GstTool.GSetupArr(GLCTEXT2) <> ""
                    Label141.Visible = GstTool.GSetupArr(GLCTEXT3) <> ""
                    TxtWeight.Visible = GstTool.GSetupArr(GLCTEXT3) <> ""
                    Label140.Visible = GstTool.GSetupArr(GLCTEXT4) <> ""
                    TxtShipMode.Visible = GstTool.GSetupArr(GLCTEXT4) <> ""
                    Label142.Visible = GstTool.GSetupArr(GLCTEXT5) <> ""
                    txtSConsNm.Visible = GstTool.GSetupArr(GLCTEXT5) <> ""

                    Label139.Visible = GstTool.GSetupArr(GLCTEXT6) <> ""
                    TxtMawbNo.Visible = GstTool.GSetupArr(GLCTEXT6) <> ""
                    Label138.Visible = GstTool.GSetupArr(GLCTEXT7) <> ""
                    TxtHawbNo.Visible = GstTool.GSetupArr(GLCTEXT7) <> ""
                    Label137.Visible = GstTool.GSetupArr(GLCTEXT8) <> ""
                    TxtShipTerms.Visible = GstTool.GSetupArr(GLCTEXT8) <> ""
                    Label136.Visible = GstTool.GSetupArr(GLCNUMB1) <> ""
                    TxtPieces.Visible = GstTool.GSetupArr(GLCNUMB1) <> ""
                    Label134.Visible = GstTool.GSetupArr(GLCTEXT9) <> ""
                    TxtPortLoad.Visible = GstTool.GSetupArr(GLCTEXT9) <> ""

                    Label133.Text = GstTool.GSetupArr(GLCTEXT1)
                    Label135.Text = GstTool.GSetupArr(GLCTEXT2)
                    Label141.Text = GstTool.GSetupArr(GLCTEXT3)
                    Label140.Text = GstTool.GSetupArr(GLCTEXT4)
                    Label142.Text = GstTool.GSetupArr(GLCTEXT5)
                    Label139.Text = GstTool.GSetupArr(GLCTEXT6)
                    Label138.Text = GstTool.GSetupArr(GLCTEXT7)
                    Label137.Text = GstTool.GSetupArr(GLCTEXT8)
                    Label136.Text = GstTool.GSetupArr(GLCNUMB1)
                    Label134.Text = GstTool.GSetupArr(GLCTEXT9)
                    LblSailed.Text = GstTool.GSetupArr(GLCDATE1)

                    ' Model and colour captions are shown here only in logistic mode; they are set
                    ' again for every mode near the end of the method.
                    LblLNewText.Text = GstTool.GSetupArr(GTIMODEL)
                    LblLNewText.Visible = GstTool.GSetupArr(GTIMODEL) <> ""
                    LblLNewText1.Text = GstTool.GSetupArr(GTICOLOR)
                    LblLNewText1.Visible = GstTool.GSetupArr(GTICOLOR) <> ""

                    ' Logistic modes 2 and 3 reuse the GLCNUMB1 caption for the per-quantity field
                    ' and allow two decimals on both it and pieces. They also hide the first
                    ' textile column, and the textile block below deliberately leaves that column
                    ' hidden.
                    If GstTool.GSetupArr(GLOGISTIC) = 2 _
                    Or GstTool.GSetupArr(GLOGISTIC) = 3 Then
                        LblPerQ.Text = GstTool.GSetupArr(GLCNUMB1)
                        TxtPerQty.DecimalsPlaces = 2
                        TxtPieces.DecimalsPlaces = 2

                        LblPerQ.Visible = True
                        TxtPerQty.Visible = True

                        LblCh2.Visible = False
                        TxtCh2.Visible = False

                        LblExRtType.Visible = True
                        CboExRtType.Visible = True
                    End If
                End If
            End If

            ' Defaults to "SGST". The Try keeps this default if the setup lookup throws.
            Dim P_GST As String = "SGST"

            Try
                ' When GUTAPPLI is "Y", the state tax label becomes "UTGST" everywhere below, for
                ' example in the rate column header "UTGST@".
                P_GST = IIf(GstTool.GSetupArr(GUTAPPLI) = "Y", "UTGST", "SGST") '31-May-2010
            Catch
            End Try

            ' GGridEnt is True only when GINVGRIDENTRY is "Y".
            GGridEnt = IIf(GstTool.GSetupArr(GINVGRIDENTRY) = "Y", True, False)

            ' And binds tighter than Or, so this reads as (composite registration X or Y in sales
            ' mode) or Tourflag. Tour mode therefore hides the tax panel and export format for
            ' every option.
            If (CompArr(CREGCOMPOSITE) = "X" Or CompArr(CREGCOMPOSITE) = "Y") _
                And OptionFlag = OPTSALES _
                Or Tourflag Then
                PnlTaxes.Visible = False

                LblExpFormat.Visible = False
                CboExpFormat.Visible = False

                CboInvType.Enabled = False

                DgEXFORMAT.Visible = False
            End If

            Label17.Text = P_GST
            Label77.Text = P_GST
            Label72.Text = P_GST
            Label10.Text = P_GST
            DgSGST.HeaderText = P_GST
            DgOSGST.HeaderText = P_GST
            ' Rate column headers add "@" to the tax name, while amount headers use the bare name.
            DgSGSTRT.HeaderText = P_GST & "@"
            DgOSGSTRT.HeaderText = P_GST & "@"
            DgRSGST.HeaderText = P_GST

            ' Reset to False first, so that if the lookup throws, the flag stays off and the five
            ' discount controls keep their designer visibility.
            InvDiscFlag = False
            Try
                ' Invoice-level discount is enabled for purchase when GPURCINVDISC is "Y", or for
                ' sales when GSALEINVDISC is "Y". It is never enabled in courier mode or for debit
                ' and credit notes.
                InvDiscFlag = IIf((OptionFlag = OPTPURCHASE And GstTool.GSetupArr(GPURCINVDISC) = "Y" And CourierFlag = False) Or _
                                  (OptionFlag = OPTSALES And GstTool.GSetupArr(GSALEINVDISC) = "Y" And CourierFlag = False), True, False)
                TxtDiscStr.Visible = InvDiscFlag
                TxtDiscAmtI.Visible = InvDiscFlag
                TxtDiscR.Visible = InvDiscFlag
                Label117.Visible = InvDiscFlag
                Label118.Visible = InvDiscFlag
            Catch
            End Try

            ' Caption setup runs in its own Try, so a failure here, for example a CShort
            ' conversion error, skips the rest of these captions but not the rest of the form.
            Try
                LblQTY.Text = GstTool.GSetupArr(GTIQUANTITY)
                ' A blank quantity caption falls back to "Quantity".
                If LblQTY.Text.Trim = "" Then LblQTY.Text = "Quantity" '26-Sep-2007
                ' Packages and transport captions are replaced only when configured. The transport
                ' caption on Label36 is assigned again, unconditionally, near the end of the
                ' method.
                If GstTool.GSetupArr(GTIPACKAGES) <> "" Then lblPackages.Text = GstTool.GSetupArr(GTIPACKAGES)
                If GstTool.GSetupArr(GTRANSTITLE) <> "" Then Label36.Text = GstTool.GSetupArr(GTRANSTITLE)

                ' In textile invoice mode, two extra columns take their captions from setup, and
                ' each one's enabled and visible state follows its own "Y" flag.
                If GstTool.GSetupArr(GTEXTTILEINV) = "Y" Then
                    LblCh2.Text = GstTool.GSetupArr(GTILEBEL1)
                    LblCh3.Text = GstTool.GSetupArr(GTILEBEL2)
                    Dim BTXTTILLBL1 As Boolean = IIf(GstTool.GSetupArr(GTEXTTILLBL1) = "Y", True, False)
                    Dim BTXTTILLBL2 As Boolean = IIf(GstTool.GSetupArr(GTEXTTILLBL2) = "Y", True, False)

                    TxtCh2.Enabled = BTXTTILLBL1 'enable disable 10-apr-2010
                    TxtCh3.Enabled = BTXTTILLBL2

                    ' The empty Then branch leaves the first textile column as logistic modes 2
                    ' and 3 set it, which is hidden. Every other mode applies the textile flag.
                    If Logisticflag And (GstTool.GSetupArr(GLOGISTIC) = 2 _
                       Or GstTool.GSetupArr(GLOGISTIC) = 3) Then '29-May-2010
                    Else
                        LblCh2.Visible = BTXTTILLBL1
                        TxtCh2.Visible = BTXTTILLBL1
                    End If
                    LblCh3.Visible = BTXTTILLBL2
                    TxtCh3.Visible = BTXTTILLBL2
                    If GstTool.GSetupArr(GLBL1NUM) = "Y" Then
                        ' When GLBL1NUM is "Y", the first textile column is given the
                        ' AlphaNumericOnly flag and a decimal count read from GLBL1DEC. A
                        ' non-numeric count makes CShort throw into the local Catch.
                        TxtCh2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
                        TxtCh2.DecimalsPlaces = CShort(GstTool.GSetupArr(GLBL1DEC))
                    End If
                    If GstTool.GSetupArr(GLBL2NUM) = "Y" Then
                        TxtCh3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
                        TxtCh3.DecimalsPlaces = CShort(GstTool.GSetupArr(GLBL2DEC))
                    ElseIf GstTool.GSetupArr(GLBL2DATE) = "Y" Then
                        DtDATECol.Visible = True
                        DtDATECol.BringToFront()
                        TxtCh3.Visible = False
                    End If
                End If


            Catch

            End Try
            ' For sales with clearing invoice enabled, the bank lookup is limited to T_BANK
            ' accounts from the year data, and the bank and branch help lists are filled.
            If GstTool.GSetupArr(GCLRINV) = "Y" And OptionFlag = OPTSALES Then
                TxtClrBank1.DbSourcePath = YEARPATH
                TxtClrBank1.DbCondition = "TYPE=" & T_BANK
                FillHelpList(TxtOBANK, BANKLIST)
                FillHelpList(cboOcity, BANKBRANCHLIST)
            End If
            ' Quantity deduction, outside garment mode, shows the deduction detail button in place
            ' of the other-detail button. The rate caption is the configured title plus " %", so a
            ' title T becomes "T %".
            If Not GarmFlag And GstTool.GSetupArr(GQTYDEDUCT) = "Y" Then
                LblQTY1.Text = GstTool.GSetupArr(GTIQUANTITY)
                LblQDedRt.Text = GstTool.GSetupArr(GQDEDTITLE) & " %"
                LblQDedVl.Text = GstTool.GSetupArr(GQDEDTITLE)
                BtnQDet.Visible = True
                BtnGOtherDet.Visible = False
            Else
                BtnQDet.Visible = False
            End If

            ' The MRP field is hidden by default and shown only when the conditions below hold.
            LblMRP1.Visible = False
            TxtMRP1.Visible = False

            ' MRP is shown only outside garment, tour and logistic modes, without quantity
            ' deduction, and when GTAXINV2 is numerically 16, 17 or 38.
            If Not GarmFlag And Not Tourflag And Not Logisticflag Then
                If GstTool.GSetupArr(GQTYDEDUCT) <> "Y" Then
                    If GstTool.GSetupArr(GTAXINV2) = 16 _
                    Or GstTool.GSetupArr(GTAXINV2) = 17 _
                    Or GstTool.GSetupArr(GTAXINV2) = 38 Then
                        LblMRP1.Visible = True
                        TxtMRP1.Visible = True
                    End If
                End If
            End If


            ' Lot details apply only to purchase and sales. The lot button stays hidden for every
            ' other option.
            BtnLotDet.Visible = False

            If GstTool.GSetupArr(GQTYLOTDET) = "Y" And (OptionFlag = OPTPURCHASE Or OptionFlag = OPTSALES) Then
                FormSkin.DGridSkin(DgLotDet, -1)
                BtnLotDet.Visible = True

                TxtLPurcDet.DbSourcePath = YEARPATH
                ' The purchase-lot picker lists only rows with SGSRNO 0, PLINK 0 and a positive
                ' QBAL.
                TxtLPurcDet.DbCondition = "SGSRNO=0 AND PLINK=0 AND QBAL>0"

                LblLQty.Text = GstTool.GSetupArr(GTIQUANTITY)

                ' Same fallback as the main quantity caption: a blank setup value becomes
                ' "Quantity".
                If LblLQty.Text.Trim = "" Then LblLQty.Text = "Quantity" '26-Sep-2007
                lblLotPrompt.Text = GstTool.GSetupArr(GLOTDESC)

                DgLQty.HeaderText = GstTool.GSetupArr(GTIQUANTITY)
                DgLDesc.HeaderText = GstTool.GSetupArr(GLOTDESC)
                ' Each optional lot field (three texts, one number, one date) hides its label,
                ' input and grid column when its setup caption is blank.
                If GstTool.GSetupArr(GLTEXT1) = "" Then LblLText1.Visible = False
                If GstTool.GSetupArr(GLTEXT1) = "" Then TxtLText1.Visible = False
                If GstTool.GSetupArr(GLTEXT1) = "" Then dgLText1.Visible = False
                If GstTool.GSetupArr(GLTEXT2) = "" Then LblLText2.Visible = False
                If GstTool.GSetupArr(GLTEXT2) = "" Then TxtLText2.Visible = False
                If GstTool.GSetupArr(GLTEXT2) = "" Then DgLText2.Visible = False
                If GstTool.GSetupArr(GLTEXT3) = "" Then LblLText3.Visible = False
                If GstTool.GSetupArr(GLTEXT3) = "" Then TxtLText3.Visible = False
                If GstTool.GSetupArr(GLTEXT3) = "" Then DgLText3.Visible = False
                If GstTool.GSetupArr(GLNUMB1) = "" Then LblLNum1.Visible = False
                If GstTool.GSetupArr(GLNUMB1) = "" Then TxtLNum1.Visible = False
                If GstTool.GSetupArr(GLNUMB1) = "" Then DgLNum1.Visible = False
                If GstTool.GSetupArr(GLDATE) = "" Then LblLDate.Visible = False
                If GstTool.GSetupArr(GLDATE) = "" Then DtLDate.Visible = False
                If GstTool.GSetupArr(GLDATE) = "" Then DgLDate.Visible = False

                LblLText1.Text = GstTool.GSetupArr(GLTEXT1)
                LblLText2.Text = GstTool.GSetupArr(GLTEXT2)
                LblLText3.Text = GstTool.GSetupArr(GLTEXT3)
                LblLNum1.Text = GstTool.GSetupArr(GLNUMB1)
                LblLDate.Text = GstTool.GSetupArr(GLDATE)

                dgLText1.HeaderText = GstTool.GSetupArr(GLTEXT1)
                DgLText2.HeaderText = GstTool.GSetupArr(GLTEXT2)
                DgLText3.HeaderText = GstTool.GSetupArr(GLTEXT3)
                DgLNum1.HeaderText = GstTool.GSetupArr(GLNUMB1)
                DgLDate.HeaderText = GstTool.GSetupArr(GLDATE)

                ' Sets OpenHelpUp to False on the purchase-lot picker.
                TxtLPurcDet.OpenHelpUp = False

                ' Widths line up by index with DbFieldNames and DbGridHeadText; all three arrays
                ' hold 10 entries. A blank optional caption gives its column width 1. For example,
                ' a blank GLTEXT2 shrinks the T2 column to 1. The last three key columns are
                ' always width 1.
                TxtLPurcDet.DbFieldWidth = New Integer() { _
                                CInt(70 * DGCELLWIDTHRATIO), _
                                CInt(40 * DGCELLWIDTHRATIO), _
                                CInt(IIf(GstTool.GSetupArr(GLTEXT1) = "", 1, 40 * DGCELLWIDTHRATIO)), _
                                CInt(IIf(GstTool.GSetupArr(GLTEXT2) = "", 1, 50 * DGCELLWIDTHRATIO)), _
                                CInt(IIf(GstTool.GSetupArr(GLTEXT3) = "", 1, 50 * DGCELLWIDTHRATIO)), _
                                CInt(IIf(GstTool.GSetupArr(GLNUMB1) = "", 1, 50 * DGCELLWIDTHRATIO)), _
                                CInt(IIf(GstTool.GSetupArr(GLDATE) = "", 1, 70 * DGCELLWIDTHRATIO)), _
                                1, _
                                1, _
                                1}

                ' The trailing 1 values are converted to the string "1"; they are the headers for
                ' the three width-1 key columns.
                TxtLPurcDet.DbGridHeadText = New String() { _
                                GstTool.GSetupArr(GLOTDESC), _
                                GstTool.GSetupArr(GTIQUANTITY), _
                                GstTool.GSetupArr(GLTEXT1), _
                                GstTool.GSetupArr(GLTEXT2), _
                                GstTool.GSetupArr(GLTEXT3), _
                                GstTool.GSetupArr(GLNUMB1), _
                                GstTool.GSetupArr(GLDATE), _
                                1, _
                                1, _
                                1}
                ' Field order: description, quantity, three texts, number, date, then the three
                ' serial keys.
                TxtLPurcDet.DbFieldNames = New String() {"QDESC", "QVAL", "T1", "T2", "T3", "N1", "LDATE", "SGSRNO", "GSRNO", "SRNO"}


                ' In sales, lots are picked from purchase stock through TxtLPurcDet instead of
                ' being typed into TxtLDesc, and the cleared and balance columns are hidden.
                LotSaleFlag = IIf(OptionFlag = OPTSALES, True, False)
                If LotSaleFlag Then
                    TxtLPurcDet.Visible = True
                    TxtLDesc.Visible = False
                    DgLQClr.Visible = False
                    DgLQBal.Visible = False
                End If
            End If

            ' SetEntry runs before the query strings, which read PSTbName and EntType. The tool
            ' strip copies the title as it stands now, before the analysis, job expense and tour
            ' changes made further down.
            SetEntry()
            My.Forms.MDISAcc.tStripNeMo.Text = LblTitle.Text

            ' cmdstr selects every row of the entry table for this EntType. Debit and credit notes
            ' may add a party filter to it further down.
            cmdstr = "SELECT * FROM " & PSTbName & " WHERE ENTFLAG=" & EntType
            ' Gcmdstr selects the goods detail rows for GFlag, and queryStr keeps the same ENTFLAG
            ' filter as a bare WHERE clause.
            Gcmdstr = "SELECT * FROM GGOODDET WHERE FLAG = " & GFlag
            queryStr = " WHERE ENTFLAG=" & EntType
            Pnlgrid.DbTableName = PSTbName

            ' The due combo and its label are shown again only in the A_AMTPAYREC analysis view.
            cboDue.Visible = False
            Label109.Visible = False

            ' Any AnalysisFlag above zero turns the form into a read-only report. The entry, print
            ' and copy buttons are hidden, entry-detail columns are hidden, and the summary panel
            ' is shown.
            If AnalysisFlag > 0 Then

                ' Sets a default title, which the If chain below replaces for the three known
                ' analysis kinds. For example, A_AMTPURCSALE in purchase mode ends as "INVOICE
                ' DATA - PURCHASE".
                LblTitle.Text = IIf(AnalysisFlag = A_AMTPAYRECDUE, _
                "OUTSTANDING " & IIf(OptionFlag = OPTPURCHASE, "DUE PAYABLE FOR PURCHASE", "DUE RECEIVABLE FROM SALES"), _
                IIf(OptionFlag = OPTPURCHASE, "AMOUNT PAYABLE FOR PURCHASE", "AMOUNT RECEIVABLE FROM SALES"))
                If AnalysisFlag = A_AMTPAYRECDUE Then
                    LblTitle.Text = "OUTSTANDING " & IIf(OptionFlag = OPTPURCHASE, "DUE PAYABLE FOR PURCHASE", "DUE RECEIVABLE FROM SALES")
                ElseIf AnalysisFlag = A_AMTPAYREC Then
                    LblTitle.Text = IIf(OptionFlag = OPTPURCHASE, "AMOUNT PAYABLE FOR PURCHASE", "AMOUNT RECEIVABLE FROM SALES")
                    cboDue.Visible = True
                    Label109.Visible = True
                ElseIf AnalysisFlag = A_AMTPURCSALE Then
                    LblTitle.Text = IIf(OptionFlag = OPTPURCHASE, "INVOICE DATA - PURCHASE", "INVOICE DATA - SALES")
                End If
                BtnNew.Enabled = False
                BtnMod.Enabled = False
                BtnRem.Enabled = False

                BtnNew.Visible = False
                BtnMod.Visible = False
                BtnRem.Visible = False

                BtnCopy.Visible = False
                BtnPrintInv.Visible = False
                btnPrntChallan.Visible = False
                BtnChallanA5.Visible = False

                btnCancel.Visible = False
                DgBOPT.Visible = False
                DgINVCTYPESTR.Visible = False
                DgEXFORMAT.Visible = False

                DgORDNO.Visible = False
                DgORDDT.Visible = False
                DgCHNO.Visible = False
                DgCHDATE.Visible = False
                DgAgentNm.Visible = False

                DgPARTYAREA.Visible = False
                DgPARTYCT.Visible = False
                DgPGSTNo.Visible = False

                DgDISCV.Visible = False
                DgDISCA.Visible = False
                DgAMTAFTDISC.Visible = False
                DgRIGST.Visible = False
                DgRSGST.Visible = False
                DgRCGST.Visible = False
                DgRCess.Visible = False
                DgRNDOFF.Visible = False

                DgOINVCTYPE.Visible = False
                DgCan.Visible = False
                DgTRADENM.Visible = False

                DgREMARK.Visible = False

                ' Moves status, cleared amount, discount, pending amount, interest and remark into
                ' a chain right after their anchor columns. When DirectFillFlag is set, the same
                ' reordering runs later, after the grid's data source is assigned.
                If Not DirectFillFlag Then
                    DgStatusStr.DisplayIndex = DgMARK.DisplayIndex + 1
                    DgCLRAMT.DisplayIndex = DgAMOUNT.DisplayIndex + 1
                    DgDISCOUNT.DisplayIndex = DgCLRAMT.DisplayIndex + 1
                    DgPendAmt.DisplayIndex = DgDISCOUNT.DisplayIndex + 1
                    DgINTEREST.DisplayIndex = DgPendAmt.DisplayIndex + 1

                    DgREMARK.DisplayIndex = DgINTEREST.DisplayIndex + 1
                End If

                TxtAParty.DbSourcePath = YEARPATH
                ' There are no parentheses, so the filter is TYPE = customer or supplier, OR any
                ' account flagged VIEWCS 'Y'. Sales and debit notes use T_CUSTOMER; every other
                ' option uses T_SUPPLIER.
                TxtAParty.DbCondition = " TYPE = " & IIf(OptionFlag = OPTSALES Or OptionFlag = OPTDEBITNOTE, T_CUSTOMER, T_SUPPLIER) & " OR VIEWCS = 'Y'"

                ' The seven names, widths and headers match by position; TYPE and SRNO get width
                ' 1.
                TxtAParty.DbFieldNames = New String() { _
                             "PARTYNM" _
                             , "PARTYPTY" _
                             , "GSTNO" _
                             , "CLBAL" _
                             , "PAREA" _
                             , "TYPE" _
                             , "SRNO"}

                TxtAParty.DbFieldWidth = New Integer() { _
                             CInt(150 * DGCELLWIDTHRATIO) _
                             , CInt(80 * DGCELLWIDTHRATIO) _
                             , CInt(60 * DGCELLWIDTHRATIO) _
                             , CInt(80 * DGCELLWIDTHRATIO) _
                             , CInt(100 * DGCELLWIDTHRATIO) _
                             , 1 _
                             , 1}

                TxtAParty.DbGridHeadText = New String() { _
                             "A/C NAME", _
                             "A/C TYPE", _
                             "GST NO.", _
                             "BALANCE", _
                             "AREA", _
                             "TYPEID", _
                             "SRNO"}

                PnlASummary.Visible = True
                PnlASummary.BringToFront()


                ' Both year combos list years from CurrYear down to 2016 inclusive, so 2019 gives
                ' 2019, 2018, 2017, 2016. If CurrYear is below 2016, the loop does not run and
                ' both lists stay empty.
                CboCurYear.Items.Clear()
                CboFYr.Items.Clear() '15-nov-2010
                For i As Integer = CurrYear To 2016 Step -1
                    CboCurYear.Items.Add(i)
                    CboFYr.Items.Add(i) '15-nov-2010
                Next
                CboCurYear.Text = CurrYear

                Label154.BringToFront()
                CboCurYear.BringToFront()

                ' Status and month filters start at their first entry, and the interest cut-off
                ' date starts at today.
                CboClrSt.SelectedIndex = 0
                CboAMonth.SelectedIndex = 0
                DtUptoIntDate.Text = SetDateInShowFormat(DateTodayStr)

                BtnCallEstimIntr.Visible = True
                BtnCallEstimIntr.BringToFront()
                DDgDELDATE.Visible = True
                ' Uses DgPState's column Index, not its DisplayIndex, to place the estimated
                ' interest column.
                DgESTINTR.DisplayIndex = DgPState.Index + 1
            Else
                ' Outside analysis mode, the status column takes the audit column's display
                ' position. The invoice-type column is narrowed by 20 pixels each time the form
                ' loads.
                DgStatusStr.DisplayIndex = DgADTFLG.DisplayIndex
                With DgINVCTYPESTR
                    .Width -= 20
                End With
            End If

            ' The list grid and the goods grid both read ACCYEAR.MDB in the year folder.
            Pnlgrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            PnlGoodGrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"


            ' Only the list grid is given the master password here.
            Pnlgrid.DbPassword = MstrPswd

            ' This is the DirectFillFlag counterpart of the reordering above, so in analysis mode
            ' the columns are reordered exactly once, in one place or the other.
            If AnalysisFlag > 0 And DirectFillFlag Then '7-feb-2007
                DgStatusStr.DisplayIndex = DgMARK.DisplayIndex + 1
                DgCLRAMT.DisplayIndex = DgAMOUNT.DisplayIndex + 1
                DgDISCOUNT.DisplayIndex = DgCLRAMT.DisplayIndex + 1
                DgPendAmt.DisplayIndex = DgDISCOUNT.DisplayIndex + 1
                DgINTEREST.DisplayIndex = DgPendAmt.DisplayIndex + 1

                DgREMARK.DisplayIndex = DgINTEREST.DisplayIndex + 1
            End If
            ' The trading-account picker reads the year data. Its filter is set by mode in the
            ' Select below, and tour mode replaces it later.
            TxtTradAcNm.DbSourcePath = YEARPATH

            ' Verification controls start hidden and are shown only for sales. Analysis mode hides
            ' them again near the end.
            btnVerify.Visible = False
            btnGDVerify.Visible = False
            rdSelectedV.Visible = True
            rdAllV.Visible = True
            btnVerifyGSTIN.Visible = True

            ' Only sales and purchase set options here; debit and credit notes are handled in the
            ' block after the Select.
            Select Case OptionFlag
                Case OPTSALES

                    TxtTradAcNm.DbCondition = " TYPE = " & T_SALES
                    btnInvoiceSqNo.Visible = True 'True 01-jan-2009
                    btnVerify.Visible = True
                    btnGDVerify.Visible = True

                    pnlDuty.Visible = False
                    If AnalysisFlag = 0 Then
                        ChkHalf.Visible = True
                        ' ChkHalf starts checked when GTAXINV2 is 6 or 38. ChkHalf2Copy is checked
                        ' only when ChkHalf is, and then when GHP2COPY is "Y" or GTAXINV2 is 38.
                        ChkHalf.Checked = IIf(GstTool.GSetupArr(GTAXINV2) = 6 _
                                              Or GstTool.GSetupArr(GTAXINV2) = 38, True, False)
                        If ChkHalf.Checked Then
                            ChkHalf2Copy.Checked = IIf(GstTool.GSetupArr(GHP2COPY) = "Y" _
                                            Or GstTool.GSetupArr(GTAXINV2) = 38, True, False)
                        End If
                    End If
                Case OPTPURCHASE
                    ' Job-expense purchase retitles the form, limits trading accounts to
                    ' T_JOBEXPENSE, and sets up the outward challan picker over ENTFLAG 0 entries.
                    If JobExpFlag Then
                        TxtJEPAmt.Visible = True
                        LblJobInwRate.Visible = True

                        BtnJExpGdet.Visible = True

                        LblJGRate.Visible = True
                        TxtJGRate.Visible = True

                        RdRate.Text = "Job Rate/Qty."
                        LblTitle.Text = "JOB EXPENSE"

                        TxtTradAcNm.DbCondition = " TYPE = " & T_JOBEXPENSE

                        FillStateList(CboJWState)
                        BtnOJWDet.Visible = True
                        TxtOWDetail.DbSourcePath = YEARPATH
                        TxtOWDetail.DbCondition = " ENTFLAG = 0"

                        ' The ten challan fields, widths and headers match by index; PARTY and
                        ' SRNO are width 1.
                        TxtOWDetail.DbFieldNames = New String() { _
                         "DOCNO", "DATE", "PARTYNM", "PGSTNO", "PARTYAREA", "PARTYCT", "TQTY", "AMOUNT", "PARTY", "SRNO"}

                        TxtOWDetail.DbFieldWidth = New Integer() { _
                         CInt(60 * DGCELLWIDTHRATIO), _
                         CInt(60 * DGCELLWIDTHRATIO), _
                         CInt(150 * DGCELLWIDTHRATIO), _
                         CInt(100 * DGCELLWIDTHRATIO), _
                         CInt(60 * DGCELLWIDTHRATIO), _
                         CInt(80 * DGCELLWIDTHRATIO), _
                         CInt(50 * DGCELLWIDTHRATIO), _
                         CInt(90 * DGCELLWIDTHRATIO), _
                         1, _
                         1}

                        TxtOWDetail.DbGridHeadText = New String() {"Challan No.", "Date", "Party Name", "GST No.", "Area", "City", "Quantity", "Value", "Partyid", "SrNo"}
                    Else
                        ' Normal purchase accepts purchase, fixed asset or trade expense accounts
                        ' as the trading account.
                        TxtTradAcNm.DbCondition = "" & _
                                                  " (" & _
                                                  "TYPE = " & T_PURCHASE & _
                                                  " OR TYPE = " & T_FIXEDASSET & _
                                                  " OR TYPE = " & T_TRADEEXPENSE & _
                                                  ")"
                    End If
                    ' Records the goods value panel's Top in xDutyPoss for later layout; this is
                    ' done for purchase only.
                    xDutyPoss = PnlGValue.Top
                    DgEWBStr.Visible = False
            End Select

            ' Debit and credit notes hide the e-way bill column, payment and cancel buttons, and
            ' clear both invoice-type radios.
            If OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE Then
                DgEWBStr.Visible = False

                RdPurcInv.Checked = False
                RdSaleInv.Checked = False

                BtnPayment.Visible = False
                btnCancel.Visible = False

                Try
                    ' My.Forms creates a default instance of GBClrINVOICE if none exists. The
                    ' party filter is added only when that form is already visible, and any error
                    ' leaves cmdstr unfiltered.
                    If My.Forms.GBClrINVOICE.Visible Then
                        cmdstr &= " AND PARTY=" & My.Forms.GBClrINVOICE.PartyID
                    End If
                Catch
                End Try
            End If

            TxteOpName.DbSourcePath = COMPPATH
            ' Lists e-commerce operators that are not closed, or that were closed in a year
            ' numerically before the current one. For example, CLOSEYR 2019 with CurrYear 2021 is
            ' still listed.
            TxteOpName.DbCondition = " TYPE = " & T_ECOMMOP & " AND (ISCLOSE<>'Y' OR (ISCLOSE='Y' AND VAL(CLOSEYR)<" & Tool.CurrYear & "))"


            FillStateList(CboSState)
            FillStateList(CboFPState)


            ' The party master load is protected separately. A failure leaves the grid partly
            ' configured but still lets the skin and the later setup run.
            Try
                PnlParty.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
                If IsGARROLINAccountant Then
                    ' The first two branches run the same query, which includes four extra serial
                    ' columns. The default branch omits those columns and then applies
                    ' SetUdayamColor.
                    FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,UDYMREGNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE " & _
                                 "TYPE = " & IIf(OptionFlag = OPTSALES Or OptionFlag = OPTDEBITNOTE, T_CUSTOMER, T_SUPPLIER) & " OR VIEWCS = 'Y' ORDER BY PARTYNM", _
                                    DgPartyMast)
                ElseIf IsGARROLINFlag = True Or IsVelvetiaCall = True Then
                    FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,UDYMREGNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE " & _
                                "TYPE = " & IIf(OptionFlag = OPTSALES Or OptionFlag = OPTDEBITNOTE, T_CUSTOMER, T_SUPPLIER) & " OR VIEWCS = 'Y' ORDER BY PARTYNM", _
                                   DgPartyMast) '03-Jun-2011
                Else
                    FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,UDYMREGNO,PAREA,PCITY,SRNO FROM BALANCE WHERE " & _
                                 "TYPE = " & IIf(OptionFlag = OPTSALES Or OptionFlag = OPTDEBITNOTE, T_CUSTOMER, T_SUPPLIER) & " OR VIEWCS = 'Y' ORDER BY PARTYNM", _
                                     DgPartyMast)
                    SetUdayamColor()
                End If

                If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                    If IsGARROLINAccountant Then
                        CboGRegType.Visible = False
                        LblGRegType.Visible = False

                        DgPCLBAL.Visible = False
                    End If
                Else
                    ' With custom party help columns enabled, each visible column is hidden and
                    ' then shown again only if PartyHelpColArr has an entry whose (2) is True and
                    ' whose (0) equals the column's upper-cased DataPropertyName. That entry's (1)
                    ' becomes the display index. Columns that were already hidden stay hidden.
                    If GstTool.GSetupArr(GPARTYHELPCOL) = "Y" Then
                        For J As Integer = 0 To DgPartyMast.ColumnCount - 1
                            If DgPartyMast.Columns(J).Visible Then
                                DgPartyMast.Columns(J).Visible = False
                                For I As Integer = 0 To GstTool.PartyHelpColArr.Count - 1
                                    If GstTool.PartyHelpColArr(I)(2) = True Then
                                        If GstTool.PartyHelpColArr(I)(0) = UCase(DgPartyMast.Columns(J).DataPropertyName) Then
                                            DgPartyMast.Columns(J).DisplayIndex = GstTool.PartyHelpColArr(I)(1)
                                            DgPartyMast.Columns(J).Visible = True
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If
                End If
            Catch
            End Try

            FormSkin.DGridSkin(DgPartyMast, -1)

            REM ==============================================================================Transporter
            TxtSPartyNm.DbSourcePath = YEARPATH
            ' The second party picker uses the same customer or supplier filter and the same
            ' column set as the analysis party picker, with slightly different widths.
            TxtSPartyNm.DbCondition = " TYPE = " & IIf(OptionFlag = OPTSALES Or OptionFlag = OPTDEBITNOTE, T_CUSTOMER, T_SUPPLIER) & " OR VIEWCS = 'Y'"
            TxtSPartyNm.DbFieldNames = New String() { _
                         "PARTYNM" _
                         , "PARTYPTY" _
                         , "GSTNO" _
                         , "CLBAL" _
                         , "PAREA" _
                         , "TYPE" _
                         , "SRNO"}

            TxtSPartyNm.DbFieldWidth = New Integer() { _
                         CInt(150 * DGCELLWIDTHRATIO) _
                         , CInt(70 * DGCELLWIDTHRATIO) _
                         , CInt(80 * DGCELLWIDTHRATIO) _
                         , CInt(80 * DGCELLWIDTHRATIO) _
                         , CInt(100 * DGCELLWIDTHRATIO) _
                         , 1 _
                         , 1}

            TxtSPartyNm.DbGridHeadText = New String() { _
                         "A/C NAME", _
                         "A/C TYPE", _
                         "GST NO.", _
                         "BALANCE", _
                         "AREA", _
                         "TYPEID", _
                         "SRNO"}

            REM ================================================================================Agent


            TxtAgentNm.DbSourcePath = YEARPATH

            ' The agent picker gets a source path and columns here but no DbCondition.
            TxtAgentNm.DbFieldNames = New String() { _
                         "PARTYNM" _
                         , "PARTYPTY" _
                         , "CLBAL" _
                         , "PAREA" _
                         , "TYPE" _
                         , "SRNO"}

            TxtAgentNm.DbFieldWidth = New Integer() { _
                         CInt(250 * DGCELLWIDTHRATIO) _
                         , CInt(75 * DGCELLWIDTHRATIO) _
                         , CInt(80 * DGCELLWIDTHRATIO) _
                         , CInt(100 * DGCELLWIDTHRATIO) _
                         , 1 _
                         , 1}

            TxtAgentNm.DbGridHeadText = New String() { _
                         "A/C NAME", _
                         "A/C TYPE", _
                         "BALANCE", _
                         "AREA", _
                         "TYPEID", _
                         "SRNO"}
            REM =================================================================================Trading A/c Nm

            TxtTradAcNm.DbFieldNames = New String() { _
                         "PARTYNM" _
                         , "PARTYPTY" _
                         , "CLBAL" _
                         , "PAREA" _
                         , "TYPE" _
                         , "SRNO"}

            TxtTradAcNm.DbFieldWidth = New Integer() { _
                         CInt(250 * DGCELLWIDTHRATIO) _
                         , CInt(75 * DGCELLWIDTHRATIO) _
                         , CInt(80 * DGCELLWIDTHRATIO) _
                         , CInt(100 * DGCELLWIDTHRATIO) _
                         , 1 _
                         , 1}

            TxtTradAcNm.DbGridHeadText = New String() { _
                         "A/C NAME", _
                         "A/C TYPE", _
                         "BALANCE", _
                         "AREA", _
                         "TYPEID", _
                         "SRNO"}
            REM ===============================================================================Item


            TxtGroup.DbSourcePath = COMPPATH
            ' All six group columns, SRNO included, are given real widths, so SRNO stays visible
            ' in this picker.
            TxtGroup.DbFieldNames = New String() { _
                        "GNAME" _
                        , "GCODE" _
                        , "GSTRATE" _
                        , "ICODE" _
                        , "UTYPESTR" _
                        , "SRNO"}

            TxtGroup.DbFieldWidth = New Integer() { _
                        CInt(200 * DGCELLWIDTHRATIO) _
                        , CInt(60 * DGCELLWIDTHRATIO) _
                        , CInt(50 * DGCELLWIDTHRATIO) _
                        , CInt(50 * DGCELLWIDTHRATIO) _
                        , CInt(50 * DGCELLWIDTHRATIO) _
                        , CInt(50 * DGCELLWIDTHRATIO)}

            TxtGroup.DbGridHeadText = New String() { _
                        "GROUP NAME", _
                        "HSN CODE", _
                        "GST %", _
                        "CODE", _
                        "UNIT", _
                        "SRNO"}


            REM ==================================================================================
            'Helpdetail

            TxtInvHelp.DbCondition = "CNCLFLG <> 'Y'"
            ' The invoice help filter excludes cancelled invoices; the field, width and header
            ' arrays each hold 11 entries.
            TxtInvHelp.DbFieldNames = New String() { _
                         "BILL", _
                         "DATE", _
                         "AMOUNT", _
                         "PARTYNM", _
                         "PARTYCT", _
                         "EXFORMAT", _
                         "CATEGORY", _
                         "INVCTYPE", _
                         "PARTY", _
                         "BTYPE", _
                         "SRNO"}

            TxtInvHelp.DbFieldWidth = New Integer() { _
                         CInt(100 * DGCELLWIDTHRATIO), _
                         CInt(75 * DGCELLWIDTHRATIO), _
                         CInt(100 * DGCELLWIDTHRATIO), _
                         CInt(100 * DGCELLWIDTHRATIO), _
                         CInt(100 * DGCELLWIDTHRATIO), _
                         CInt(100 * DGCELLWIDTHRATIO), _
                         CInt(120 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), _
                         1, _
                         1, 1}

            TxtInvHelp.DbGridHeadText = New String() {"Invoice No.", "Date", "Amount", "Party", "City", "Type", "Category", "InvcType", "party", "btype", "Srno"}


            'REM ==================================================================================ClearINV Details
            TxtClrBank.DbSourcePath = YEARPATH
            ' The clearing bank picker has five columns, and only SRNO is shrunk to width 1.
            TxtClrBank.DbFieldNames = New String() { _
                        "CHQNO", _
                        "DATE", _
                        "PAMOUNT", _
                        "REMARK", _
                        "SRNO"}

            TxtClrBank.DbFieldWidth = New Integer() { _
                        CInt(70 * DGCELLWIDTHRATIO), _
                        CInt(80 * DGCELLWIDTHRATIO), _
                        CInt(80 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), _
                        1}

            TxtClrBank.DbGridHeadText = New String() {"Refr. No.", "Date", "Amount", "Remark", "Srno"}
            'REM ======================================================================================AdditionLedger
            TxtAL1.DbSourcePath = COMPPATH
            ' The five additional-ledger pickers TxtAL1 to TxtAL5 share one identical
            ' configuration from the company data, so a column change must be made in all five.
            TxtAL1.DbFieldNames = New String() { _
                         "PARTICULAR", _
                         "GAPLI", _
                         "PARTYNM", _
                         "PARTYTY", _
                         "PARTY", _
                         "SRNO"}

            TxtAL1.DbFieldWidth = New Integer() { _
                         CInt(250 * DGCELLWIDTHRATIO), _
                         CInt(30 * DGCELLWIDTHRATIO), _
                         CInt(120 * DGCELLWIDTHRATIO),
                         CInt(50 * DGCELLWIDTHRATIO),
                         1, _
                         1}

            TxtAL1.DbGridHeadText = New String() {"Particulars", "GST?", "A/c Name", "A/c Type", "PARTY", "SRNO"}
            'REM =======================================================================================
            TxtAL2.DbSourcePath = COMPPATH
            TxtAL2.DbFieldNames = New String() { _
                         "PARTICULAR", _
                         "GAPLI", _
                         "PARTYNM", _
                         "PARTYTY", _
                         "PARTY", _
                         "SRNO"}

            TxtAL2.DbFieldWidth = New Integer() { _
                         CInt(250 * DGCELLWIDTHRATIO), _
                         CInt(30 * DGCELLWIDTHRATIO), _
                         CInt(120 * DGCELLWIDTHRATIO), _
                         CInt(50 * DGCELLWIDTHRATIO), _
                         1, _
                         1}

            TxtAL2.DbGridHeadText = New String() {"Particulars", "GST?", "A/c Name", "A/c Type", "PARTY", "SRNO"}

            'REM =======================================================================================
            TxtAL3.DbSourcePath = COMPPATH
            TxtAL3.DbFieldNames = New String() { _
                         "PARTICULAR", _
                         "GAPLI", _
                         "PARTYNM", _
                         "PARTYTY", _
                         "PARTY", _
                         "SRNO"}

            TxtAL3.DbFieldWidth = New Integer() { _
                         CInt(250 * DGCELLWIDTHRATIO), _
                         CInt(30 * DGCELLWIDTHRATIO), _
                         CInt(120 * DGCELLWIDTHRATIO), _
                         CInt(50 * DGCELLWIDTHRATIO), _
                         1, _
                         1}

            TxtAL3.DbGridHeadText = New String() {"Particulars", "GST?", "A/c Name", "A/c Type", "PARTY", "SRNO"}
            'REM =======================================================================================
            TxtAL4.DbSourcePath = COMPPATH
            TxtAL4.DbFieldNames = New String() { _
                         "PARTICULAR", _
                         "GAPLI", _
                         "PARTYNM", _
                         "PARTYTY", _
                         "PARTY", _
                         "SRNO"}

            TxtAL4.DbFieldWidth = New Integer() { _
                         CInt(250 * DGCELLWIDTHRATIO), _
                         CInt(30 * DGCELLWIDTHRATIO), _
                         CInt(120 * DGCELLWIDTHRATIO), _
                         CInt(50 * DGCELLWIDTHRATIO), _
                         1, _
                         1}

            TxtAL4.DbGridHeadText = New String() {"Particulars", "GST?", "A/c Name", "A/c Type", "PARTY", "SRNO"}
            'REM =======================================================================================
            TxtAL5.DbSourcePath = COMPPATH
            TxtAL5.DbFieldNames = New String() { _
                         "PARTICULAR", _
                         "GAPLI", _
                         "PARTYNM", _
                         "PARTYTY", _
                         "PARTY", _
                         "SRNO"}

            TxtAL5.DbFieldWidth = New Integer() { _
                         CInt(250 * DGCELLWIDTHRATIO), _
                         CInt(30 * DGCELLWIDTHRATIO), _
                         CInt(120 * DGCELLWIDTHRATIO), _
                         CInt(50 * DGCELLWIDTHRATIO), _
                         1, _
                         1}

            TxtAL5.DbGridHeadText = New String() {"Particulars", "GST?", "A/c Name", "A/c Type", "PARTY", "SRNO"}
            'REM =======================================================================================
            TxtAgCommAc.DbSourcePath = COMPPATH
            ' The agent commission account is chosen from the PARTY table in ACCDATA.mdb and
            ' limited to expense or income accounts.
            TxtAgCommAc.DbTableName = "PARTY"
            TxtAgCommAc.DbSourceFile = "ACCDATA.mdb"
            TxtAgCommAc.DbCondition = " TYPE = " & T_EXPENSE & " OR TYPE = " & T_INCOME

            TxtAgCommAc.DbFieldNames = New String() { _
                         "NAME", _
                         "PTYPE", _
                         "SRNO"}

            TxtAgCommAc.DbFieldWidth = New Integer() { _
                         CInt(350 * DGCELLWIDTHRATIO), _
                         CInt(120 * DGCELLWIDTHRATIO), _
                         1}

            TxtAgCommAc.DbGridHeadText = New String() {"Name", "Type", "Srno"}
            'REM ========================================================================================
            TxtTDSAc.DbSourcePath = COMPPATH

            TxtTDSAc.DbSourceFile = "ACCDATA.mdb"
            TxtTDSAc.DbTableName = "PARTY"

            TxtTDSAc.DbCondition = " TYPE = " & T_TDS

            TxtTDSAc.DbFieldNames = New String() {"NAME", "SRNO"}
            TxtTDSAc.DbFieldWidth = New Integer() { _
                        CInt(350 * DGCELLWIDTHRATIO), _
                        1}

            TxtTDSAc.DbGridHeadText = New String() {"Name", "Srno"}

            'REM ========================================================================================

            TxtTCSAc.DbSourcePath = COMPPATH

            TxtTCSAc.DbSourceFile = "ACCDATA.mdb"
            TxtTCSAc.DbTableName = "PARTY"

            ' The TCS picker uses the same T_TDS type filter as the TDS picker above.
            TxtTCSAc.DbCondition = " TYPE = " & T_TDS

            TxtTCSAc.DbFieldNames = New String() {"NAME", "SRNO"}
            TxtTCSAc.DbFieldWidth = New Integer() {CInt(350 * DGCELLWIDTHRATIO), 1}

            TxtTCSAc.DbGridHeadText = New String() {"Name", "Srno"}

            'REM =================================================================================Quotation Help


            If OptionFlag = OPTSALES Then
                ' Quotation help exists only for sales. Reading OPTQUOTATION through My.Forms
                ' creates GOrdForm's default instance if needed.
                TxtQDetail.Visible = True
                TxtQDetail.DbSourcePath = YEARPATH
                TxtQDetail.DbCondition = " ENTFLAG = " & My.Forms.GOrdForm.OPTQUOTATION
                TxtQDetail.DbFieldNames = New String() { _
                        "QDATE", "QNO", "PARTYNM", "PGSTNo", "PARTYAREA", "PARTYCT", "TQTY", "AMOUNT", "PARTY", "SRNO"}
                TxtQDetail.DbFieldWidth = New Integer() { _
                        CInt(60 * DGCELLWIDTHRATIO), _
                        CInt(60 * DGCELLWIDTHRATIO), _
                        CInt(150 * DGCELLWIDTHRATIO), _
                        CInt(100 * DGCELLWIDTHRATIO), _
                        CInt(60 * DGCELLWIDTHRATIO), _
                        CInt(80 * DGCELLWIDTHRATIO), _
                        CInt(50 * DGCELLWIDTHRATIO), _
                        CInt(90 * DGCELLWIDTHRATIO), _
                        1, _
                        1}
                TxtQDetail.DbGridHeadText = New String() {"Date", "Quotation No.", "Party Name", "GST No.", "Area", "City", "Quantity", "Value", "Partyid", "SrNo"}

            End If
            TxtOrderHelp.DbSourcePath = YEARPATH
            ' Purchase reads purchase orders; every other option, including debit and credit
            ' notes, reads sale orders.
            TxtOrderHelp.DbCondition = " ENTFLAG = " & IIf(OptionFlag = OPTPURCHASE, My.Forms.GOrdForm.OPTPURCHASEORDER, My.Forms.GOrdForm.OPTSALEORDER)

            TxtOrderHelp.DbFieldNames = New String() { _
                    "ORDDATE", "ORDNO", "PARTYNM", "PGSTNo", "PARTYAREA", "PARTYCT", "TQTY", "AMOUNT", "PARTY", "SRNO"}
            TxtOrderHelp.DbFieldWidth = New Integer() { _
                    CInt(60 * DGCELLWIDTHRATIO), _
                    CInt(60 * DGCELLWIDTHRATIO), _
                    CInt(150 * DGCELLWIDTHRATIO), _
                    CInt(100 * DGCELLWIDTHRATIO), _
                    CInt(60 * DGCELLWIDTHRATIO), _
                    CInt(80 * DGCELLWIDTHRATIO), _
                    CInt(50 * DGCELLWIDTHRATIO), _
                    CInt(90 * DGCELLWIDTHRATIO), _
                    1, _
                    1}
            TxtOrderHelp.DbGridHeadText = New String() {"Order Date", "Order No.", "Party Name", "GST No.", "Area", "City", "Quantity", "Value", "Partyid", "SrNo"}

            FillStateList(cboPplace)


            ' The four tax rate boxes cannot be edited by the user.
            TxtIGSTRate.Enabled = False
            TxtCGSTRate.Enabled = False
            TxtSGSTRate.Enabled = False
            TxtCessRate.Enabled = False

            ' The audit column follows the shared ViewAuditCol setting.
            DGrdLst.Columns("DgADTFLG").Visible = GstTool.ViewAuditCol

            FormSkin.DGridSkin(DGrdLst, -1)

            FormSkin.DGridSkin(DgGoodsDet, -1)

            FormSkin.DGridSkin(DgOldGDet, -1)

            FormSkin.DGridSkin(DgIPaid, -1)

            FormSkin.DGridSkin(DgDCDet, -1)

            FormSkin.DGridSkin(DgGPurcInv, -1)
            FormSkin.DGridSkin(DgJWGDet, -1)
            ' IPFlag is 2 for sales and 1 for every other option, and it selects the IPAID rows
            ' flagged GFLAG 'Y'.
            IPFlag = IIf(OptionFlag = OPTSALES, 2, 1)
            IPcmdstr = "SELECT * FROM IPAID WHERE FLAG = " & IPFlag & " AND GFLAG = 'Y'"

            BtnOldGDet.Visible = True

            ' Quick entry goes straight to a new entry. It skips the list fill, the month preset
            ' and the filter combo defaults.
            If QuickEntry Then
                BTNNEW_Click(sender, e)
            Else

                ' IsFillGrid is False while the month is preset, True around the first
                ' FillGrid(-1) call, False during the filter resets, and True again at the end.
                IsFillGrid = False
                If GstTool.GSetupArr(GSELINVMONTH) = "Y" And AnalysisFlag = 0 Then
                    Dim Month1 As Integer = Now.Month
                    ' Maps calendar months to the combo's index 1 to 12 starting at April: April
                    ' gives 1, December 9, January 10, March 12.
                    Me.CboMonth.SelectedIndex = Month1 + IIf(Month1 <= 3, 9, -3)
                End If

                IsFillGrid = True
                FillGrid(-1)
                Dim QryFlds As String = SetQryFld4Grid(DGrdLst)
                IsFillGrid = False
                ' The empty Then branch keeps the preset month. In every other case the month
                ' filter returns to index 0.
                If GstTool.GSetupArr(GSELINVMONTH) = "Y" And AnalysisFlag = 0 Then
                Else
                    Me.CboMonth.SelectedIndex = 0
                End If

                Me.CboFBType.SelectedIndex = 0
                Me.CboFInvType.SelectedIndex = 0
                Me.CboFExFormat.SelectedIndex = 0

                LblCLink.Visible = True
                CboCLink.Visible = True
                CboCLink.SelectedIndex = 0

                IsFillGrid = True

            End If


            ' The form becomes visible here, so the steps that follow change a form the user can
            ' already see.
            MyBase.Show()

            ' EntType 2 in A5 format hides invoice help and the year filter and brings the option
            ' panel to the front.
            If EntType = 2 And A5Format Then
                TxtInvHelp.Visible = False
                CboFYr.Visible = False

                PnlLogDNoteOpt.Visible = True
                PnlLogDNoteOpt.BringToFront()
            End If

            chkDBManual.Visible = IIf(EntType = 2 And Not A5Format And CurrYear >= 2020, True, False)

            ' Accountant mode hides print, remove, copy, cancel and the summary panel. Label41
            ' grows by the link combo's height plus 10, so a 21-pixel combo adds 31 pixels.
            If IsGARROLINAccountant Then
                BtnPrnt.Visible = False
                BtnRem.Visible = False
                BtnCopy.Visible = False
                btnCancel.Visible = False
                PnlASummary.Visible = False

                Label41.Height += CboCLink.Height + 10
                Label41.BringToFront()
            End If


            LblPurcRateTI.Visible = False
            TxtPRate.Visible = False

            ' Sales briefly shows the purchase rate and profit fields. The GPURCRATE block below
            ' sets every one of them again, so its outcome is final.
            If OptionFlag = OPTSALES Then
                LblPurcRateTI.Visible = True
                TxtPRate.Visible = True

                LblTotPurc.Visible = True
                LblTotPurAmt.Visible = True

                LblTotProfLs.Visible = True
                TxtTotProfLs.Visible = True
            End If

            If GstTool.GSetupArr(GPERQ) = "Y" Then
                LblPerQ.Visible = True
                TxtPerQty.Visible = True
            End If
            If GstTool.GSetupArr(GSIZEQ) = "Y" Then
                LblSize.Visible = True
                TxtSize1.Visible = True
                TxtSize2.Visible = True
                TxtSize3.Visible = True
                Label101.Visible = True
                Label102.Visible = True
            End If
            If GstTool.GSetupArr(GGROUPREQ) = "Y" Then
                LblGroup.Visible = True
                TxtGroup.Visible = True
                DgGGroup.Visible = True
            End If
            ' Repeats the group visibility from the block above and sets the group picker's source
            ' to the company data.
            If GstTool.GSetupArr(GGROUPREQ) = "Y" Then
                LblGroup.Visible = True
                TxtGroup.Visible = True

                TxtGroup.DbSourcePath = COMPPATH
            End If

            ' Unlike the tax panel check above, composite registration hides ITC for every option,
            ' not only sales. Otherwise ITC is shown only in purchase.
            If CompArr(CREGCOMPOSITE) = "X" Or CompArr(CREGCOMPOSITE) = "Y" _
            Or Tourflag Then
                LblITC.Visible = False
                CboITC.Visible = False
            Else
                LblITC.Visible = IIf(OptionFlag = OPTPURCHASE, True, False)
                CboITC.Visible = IIf(OptionFlag = OPTPURCHASE, True, False)
            End If

            ' Medicine batch mode adds free quantity. In sales, the batch picker replaces the
            ' first textile column regardless of the textile settings made earlier.
            If Not GarmFlag _
            And GstTool.GSetupArr(GMEDBATCH) = "Y" Then
                lblFreeQ.Visible = True
                txtFreeQ.Visible = True

                If OptionFlag = OPTSALES Then
                    MedBSaleFlag = True
                    TxtCh2.Visible = False
                    TxtMedBatch.Visible = True
                    TxtMedBatch.BringToFront()

                    BtnHLotDesc.Visible = True
                Else
                    BtnHLotDesc.Visible = False
                    TxtMedBatch.Visible = False
                    TxtCh2.BringToFront()
                End If

                ' Batch help reads ACCDATA.MDB in the year folder, not ACCYEAR.MDB.
                PnlBatchHelp.DbSourceFile = YEARPATH & "\ACCDATA.MDB"
                FormSkin.DGridSkin(DgBatch, -1)
                FillBatchHelp()
                DgHBBALNO.HeaderText = GstTool.GSetupArr(GTILEBEL1)
                DgHDESNO.HeaderText = GstTool.GSetupArr(GTILEBEL2)

                ' Batch grid columns reuse the textile captions and hide when a caption is blank.
                DgHBBALNO.Visible = IIf(GstTool.GSetupArr(GTILEBEL1) = "", False, True)
                DgHDESNO.Visible = IIf(GstTool.GSetupArr(GTILEBEL2) = "", False, True)
            Else
                TxtMedBatch.Visible = False
                BtnHLotDesc.Visible = False
            End If

            If Tourflag Then
                BtnDCDet.Text = "Select Ticket Detail"
                LblTitle.Text += " (TOUR OPERATOR)" 'added 10-nov-2005
                ' Tour mode runs after the Select, so it replaces the trading filter with purchase
                ' or sales accounts whatever the option.
                TxtTradAcNm.DbCondition = "" & _
                                          " (" & _
                                          "TYPE = " & T_PURCHASE & _
                                          " OR TYPE = " & T_SALES & _
                                          ")"

                ' Moves the first goods date to where the fourth goods text field sits.
                LblGDate1.Location = LblGText4.Location 'added 10-nov-2005
                DtGDate1.Location = TxtGText4.Location 'added 10-nov-2005
            End If

            ' Final say on purchase rate and profit fields: all six are shown only for sales with
            ' GPURCRATE "Y". Sales without that setting ends with them hidden.
            If GstTool.GSetupArr(GPURCRATE) = "Y" And OptionFlag = OPTSALES Then
                LblPurcRateTI.Visible = True
                TxtPRate.Visible = True
                LblTotPurAmt.Visible = True
                TxtTotProfLs.Visible = True

                LblTotProfLs.Visible = True
                LblTotPurc.Visible = True
            Else
                LblPurcRateTI.Visible = False
                TxtPRate.Visible = False
                LblTotPurAmt.Visible = False
                TxtTotProfLs.Visible = False

                LblTotProfLs.Visible = False
                LblTotPurc.Visible = False
            End If

            ' The rate selector is hidden for purchase and in courier mode and shown for every
            ' other option.
            LblAPRate.Visible = IIf(OptionFlag = OPTPURCHASE Or CourierFlag = True, False, True)
            CboAPRate.Visible = IIf(OptionFlag = OPTPURCHASE Or CourierFlag = True, False, True)

            If AnalysisFlag > 0 Then
                btnVerify.Visible = False
                btnVerifyGSTIN.Visible = False
                rdAllV.Visible = False
                rdSelectedV.Visible = False
            End If

            ' When btnVerify is hidden, as in analysis or non-sales modes, the title is trimmed of
            ' surrounding spaces.
            If btnVerify.Visible = False Then LblTitle.Text = LblTitle.Text.Trim

            Label38.Text = GstTool.GSetupArr(GTIVNO)
            ' Assigned unconditionally, so the transport caption ends as the raw setup value even
            ' when it is blank, overriding the guarded assignment earlier.
            Label36.Text = GstTool.GSetupArr(GTRANSTITLE)

            LblORDNO.Text = GstTool.GSetupArr(GORDNOSTR)
            LblCHNO.Text = GstTool.GSetupArr(GCHALNOSTR)
            LblModel.Text = GstTool.GSetupArr(GTIMODEL)
            LblColor.Text = GstTool.GSetupArr(GTICOLOR)

            LblModel.Visible = IIf(Trim(GstTool.GSetupArr(GTIMODEL)) <> "", True, False)
            TxtModel.Visible = IIf(Trim(GstTool.GSetupArr(GTIMODEL)) <> "", True, False)

            LblColor.Visible = IIf(Trim(GstTool.GSetupArr(GTICOLOR)) <> "", True, False)
            TxtColor.Visible = IIf(Trim(GstTool.GSetupArr(GTICOLOR)) <> "", True, False)

            ' Replaces the bare captions set just above. A setup word X becomes "X No." and "X
            ' Date".
            LblORDNO.Text = GstTool.GSetupArr(GORDNOSTR) & " No."
            LblCHNO.Text = GstTool.GSetupArr(GCHALNOSTR) & " No."
            LblORDDT.Text = GstTool.GSetupArr(GORDNOSTR) & " Date"
            LblCHDATE.Text = GstTool.GSetupArr(GCHALNOSTR) & " Date"

            SetGOtherDetEntry()

            ' When BCPSTabID is positive and the list has no rows, a new entry opens
            ' automatically, even if quick entry already opened one.
            If BCPSTabID > 0 Then If DGrdLst.RowCount = 0 Then BTNNEW_Click(sender, e)

            ' Puts keyboard focus on the invoice list.
            DGrdLst.Focus()
            '10 - Aug - 2006
        Catch ex As Exception
            ' Reports the exception through the Err object, with its Source as the title.
            ' Everything after the failing step in the Try is skipped.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
        ' This line is outside the Try, so the eInvoice button is enabled even when setup failed.
        btneInvoice.Enabled = True
    End Sub

End Class
End Namespace
