' Fills the GSTSetup form's controls from settings already held in memory. Most values come from
' GSetupArr, addressed by named index constants; the rest come from SetupArr, the GoodsHelpColArr
' and PartyHelpColArr column tables, and standalone variables for the bank and challan details.
' ShowRecord converts stored values into the shape each control needs: "Y" strings or numeric 1
' become check marks, numbers become list positions, and account ids become combo selections
' through Tool.GetCboValue or lookup-box values through SetHelpValue. It writes back into
' GSetupArr in two places: the cash-account entries it zeroes when the cash-memo flag is off, and
' the goods-length floor of 35.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GSTSetup
    Inherits System.Windows.Forms.Form

    Private Sub ShowRecord()
        ' Any exception in this block, such as a stored index outside a list's range or a value
        ' that won't convert, skips every later assignment up to the end of the block and is
        ' reported in a message.
        ' The settings after the block are each wrapped separately so one bad value does not hide
        ' the others.
        Try
            ' Every value is read straight from the shared GSetupArr. The index constants pick the
            ' slot, so a constant that points at the wrong slot shows another setting's value
            ' without any error.
            TxtBillPad.Text = GSetupArr(GBILLPAD)
            txtBillPrefix.Text = GSetupArr(GBPREFIX)
            txtBillPostFix.Text = GSetupArr(GBPOSTFIX)
            ' The stored value is converted to Integer on assignment. For example, if CboInvType
            ' holds three items and the stored value is 5, the assignment throws. The bank
            ' details, account combos and every later control in this block then keep whatever
            ' they showed before.
            CboInvType.SelectedIndex = GSetupArr(GINVTYPE)
            Txttc1.Text = GSetupArr(GTC1)
            Txttc2.Text = GSetupArr(GTC2)
            Txttc3.Text = GSetupArr(GTC3)
            Txttc4.Text = GSetupArr(GTC4)
            Txttc5.Text = GSetupArr(GTC5)
            Txttc6.Text = GSetupArr(GTC6)
            Txttc7.Text = GSetupArr(GTC7)
            TxtIPath.Text = GSetupArr(GINVPATH)
            CboInvImg.SelectedIndex = GSetupArr(GINVIMG)

            TxtBName.Text = GSetupArr(GINVBNAME)
            TxtAcNo.Text = GSetupArr(GINVBACNO)
            TxtIFSC.Text = GSetupArr(GINVBIFSC)
            TxtOthInvc.Text = GSetupArr(GOTHERINVSTR)
            TxtTLineHeader.Text = GSetupArr(GNLINESHEADER)
            ' The box is cleared first so it ends checked only when Value, read back after the
            ' text is set, is above zero. A stored 0 or blank leaves it unchecked.
            ChkLetterHead.Checked = False
            If TxtTLineHeader.Value > 0 Then ChkLetterHead.Checked = True
            TxtIPath1.Text = GSetupArr(GINVPATH1)
            ' The image loads only when a non-blank path names an existing file. PictureBox2 is
            ' never hidden in this method, so a missing file leaves its earlier visibility and
            ' picture as they were.
            If TxtIPath1.Text.Trim <> "" Then
                If My.Computer.FileSystem.FileExists(TxtIPath1.Text.Trim) Then
                    PictureBox2.Load(TxtIPath1.Text.Trim)
                    PictureBox2.Visible = True
                End If
            End If
            ' Tag keeps the raw stored account id on each combo, separate from the list position
            ' set below. The id therefore survives even when no matching list entry is found.
            CboAcc1.Tag = GSetupArr(GPURCHAC)
            CboAcc2.Tag = GSetupArr(GSALEAC)
            CboAcc3.Tag = GSetupArr(GPURCADJAC)
            CboAcc4.Tag = GSetupArr(GSALEADJAC)
            ' Tool.GetCboValue receives the combo, the stored id and the numbers 80 and -1, and
            ' its result is used directly as SelectedIndex. A result of -1 leaves the combo with
            ' nothing selected.
            CboAcc1.SelectedIndex = Tool.GetCboValue(CboAcc1, GSetupArr(GPURCHAC), 80, -1)
            CboAcc2.SelectedIndex = Tool.GetCboValue(CboAcc2, GSetupArr(GSALEAC), 80, -1)
            CboAcc3.SelectedIndex = Tool.GetCboValue(CboAcc3, GSetupArr(GPURCADJAC), 80, -1)
            CboAcc4.SelectedIndex = Tool.GetCboValue(CboAcc4, GSetupArr(GSALEADJAC), 80, -1)
            CboAdvAc.Tag = GSetupArr(GADVANCEADJSALESAC)
            CboAdvAc.SelectedIndex = Tool.GetCboValue(CboAdvAc, GSetupArr(GADVANCEADJSALESAC), 80, -1)
            TxtAdjLn.Text = GSetupArr(GADJLINES)

            CboBTYPE.SelectedIndex = GSetupArr(GINVBTYPE)
            ' IIf evaluates both branches and returns an Object that is converted to Boolean. The
            ' comparison is against the exact text "Y", so "y", "N" or an empty value all leave
            ' the box unchecked.
            ChkOrdDelFocus.Checked = IIf(GSetupArr(GORDFOCUS) = "Y", True, False)
            ' This True only survives if an exception skips the later assignment from
            ' GNOTCASHICLR, which otherwise overwrites it.
            chkCashIClr.Checked = True
            ' The cash flag is compared with the number 1, unlike the "Y" text flags. A stored "1"
            ' converts and matches, while "Y" would fail to convert and throw.
            chkCashMemo.Checked = IIf(GSetupArr(GCASHAUTO) = 1, True, False)
            ' The three cash accounts are looked up only when cash memo is on. Tag and
            ' SelectedIndex follow the same pattern as the purchase and sale account combos.
            If chkCashMemo.Checked = True Then
                CboCashSalAc.Tag = GSetupArr(GCASHSALESAC)
                CboCashSalAc.SelectedIndex = Tool.GetCboValue(CboCashSalAc, GSetupArr(GCASHSALESAC), 80, -1)
                CboCashAc.Tag = GSetupArr(GCASHAC)
                CboCashAc.SelectedIndex = Tool.GetCboValue(CboCashAc, GSetupArr(GCASHAC), 80, -1)
                CboCashPurAc.Tag = GSetupArr(GCASHPURCAC)
                CboCashPurAc.SelectedIndex = Tool.GetCboValue(CboCashPurAc, GSetupArr(GCASHPURCAC), 80, -1)
            Else
                ' With cash memo off, the combos get Tag 0 and no selection. The two matching
                ' GSetupArr entries are also zeroed, so simply showing the form changes the shared
                ' settings that other code reads.
                CboCashSalAc.Tag = 0
                CboCashSalAc.SelectedIndex = -1
                CboCashAc.Tag = 0
                CboCashAc.SelectedIndex = -1
                GSetupArr(GCASHSALESAC) = 0
                GSetupArr(GCASHAC) = 0
            End If

            CboDiscOpt.SelectedIndex = GSetupArr(GPRNDISCOPT)
            ' These Checked values take the stored value converted to Boolean. A numeric 0 gives
            ' False and any other number gives True, while text other than "True" or "False", such
            ' as "Y", throws and ends the block.
            chkGRem.Checked = GSetupArr(GPRNGREMARK)
            chkRem.Checked = GSetupArr(GPRNREMARK)
            ChkBank.Checked = GSetupArr(GPRNBANK)
            CboSRateOpt.SelectedIndex = GSetupArr(GSRATEOPT)
            ' A stored 1 checks RdChwRate, and any other value checks RdChwoRate.
            If GSetupArr(GCHALLANOPT) = 1 Then RdChwRate.Checked = True Else RdChwoRate.Checked = True
            ChkPrintDue.Checked = IIf(GSetupArr(GINVDUE) = 1, True, False)

            CboTaxInv1.SelectedIndex = GSetupArr(GTAXINV1)
            CboTaxInv2.SelectedIndex = GSetupArr(GTAXINV2)

            ChkPrnDisc.Checked = IIf(GSetupArr(GPRNDISCOUNT) = 1, True, False)
            chkRndOff.Checked = IIf(GSetupArr(GRNDOFF) = 1, True, False)
            ChkLPrnState.Checked = IIf(GSetupArr(GPRNSTATE) = 1, True, False)
            ChkLPrnGNo.Checked = IIf(GSetupArr(GPRNGSTNO) = 1, True, False)
            CboSRateOpt.SelectedIndex = GSetupArr(GSRATEOPT)
            If GSetupArr(GCHALLANOPT) = 1 Then RdChwRate.Checked = True Else RdChwoRate.Checked = True

            ChkOrg.Checked = IIf(GSetupArr(GORIGCOPY) = "Y", True, False)
            ChkDupl.Checked = IIf(GSetupArr(GDUPLCOPY) = "Y", True, False)
            ChkTripl.Checked = IIf(GSetupArr(GTRIPCOPY) = "Y", True, False)
            chkAgentCopy.Checked = IIf(GSetupArr(GAGENTCOPY) = "Y", True, False)
            chkSPost.Checked = IIf(GSetupArr(GDEFSLPOST) = "Y", True, False)
            chkeRefNo.Checked = IIf(GSetupArr(GEREFNODT) = "Y", True, False)
            txtPTermStr.Text = GSetupArr(GPTERMSTR)
            txtRemStr.Text = GSetupArr(GREMSTR)
            chkGSTMax.Checked = IIf(GSetupArr(GMAXGSTRT) = "Y", True, False)

            ' SetHelpValue is called only for ids above zero. A zero or negative id leaves the
            ' lookup box with its previous content, and a non-numeric value throws.
            If GSetupArr(GDEFAL1) > 0 Then TxtAL1.SetHelpValue(GSetupArr(GDEFAL1))
            If GSetupArr(GDEFAL2) > 0 Then TxtAL2.SetHelpValue(GSetupArr(GDEFAL2))
            If GSetupArr(GDEFAL3) > 0 Then TxtAL3.SetHelpValue(GSetupArr(GDEFAL3))
            If GSetupArr(GDEFAL4) > 0 Then TxtAL4.SetHelpValue(GSetupArr(GDEFAL4))
            If GSetupArr(GDEFAL5) > 0 Then TxtAL5.SetHelpValue(GSetupArr(GDEFAL5))


            chkTextInv.Checked = IIf(GSetupArr(GTEXTTILEINV) = "Y", True, False)
            TxtCh1.Text = GSetupArr(GTIQUANTITY)
            TxtCh2.Text = GSetupArr(GTILEBEL1)
            TxtCh3.Text = GSetupArr(GTILEBEL2)
            chkGSRate.Checked = IIf(GSetupArr(GSERVQTYRT) = "Y", True, False)
            ChkGGRate.Checked = IIf(GSetupArr(GGOODSQTYRT) = "Y", True, False)
            ' The inner Try clamps the stored goods length to at least 35 in GSetupArr itself. A
            ' stored 20 becomes 35 and 50 stays 50. A non-numeric value makes the comparison
            ' throw, the empty Catch swallows it, and the raw text is still shown below.
            Try
                If GSetupArr(GGOODSLEN) < 35 Then GSetupArr(GGOODSLEN) = 35
            Catch
            End Try
            TxtMaxGLen.Text = GSetupArr(GGOODSLEN)
            ChkPrintAgn.Checked = IIf(GSetupArr(GAGENTNAME) = "Y", True, False)
            chkRemBold.Checked = IIf(GSetupArr(GREMBOLD) = "Y", True, False)
            ChkDCStock.Checked = IIf(GSetupArr(GDCSTOCK) = "Y", True, False)
            TxtAgnStr.Text = GSetupArr(GAGNSTR)
            ChkLbl1.Checked = IIf(GSetupArr(GTEXTTILLBL1) = "Y", True, False)
            ChkLbl2.Checked = IIf(GSetupArr(GTEXTTILLBL2) = "Y", True, False)
            TxtProdStr.Text = GSetupArr(GPRODSTR)
            TxtConsStr.Text = GSetupArr(GCONSSTR)
            txtOrdNo.Text = GSetupArr(GORDNOSTR)
            txtChalNo.Text = GSetupArr(GCHALNOSTR)
            chkTSrNo.Checked = IIf(GSetupArr(GTSRNO) = "Y", True, False)
            txtUDNo.Text = GSetupArr(GUDNO)
            ChkChSame.Checked = IIf(GSetupArr(GCHSAME) = "Y", True, False)
            ChkPerQty.Checked = IIf(GSetupArr(GPERQ) = "Y", True, False)
            TxtPerQty.Text = GSetupArr(GPERQVL)
            ChkSize.Checked = IIf(GSetupArr(GSIZEQ) = "Y", True, False)
            ChkGImage.Checked = IIf(GSetupArr(GGIMGREQ) = "Y", True, False)
            ChkJLbl1.Checked = IIf(GSetupArr(GJTILLBL1) = "Y", True, False)
            ChkJLbl2.Checked = IIf(GSetupArr(GJTILLBL2) = "Y", True, False)
            TxtJLbl1.Text = GSetupArr(GJTILEBEL1)
            TxtJLbl2.Text = GSetupArr(GJTILEBEL2)
            txtTAGLine.Text = GSetupArr(GTAGLINE)
            ' The inner Try keeps a bad GGROUPREQ value from ending the whole block.
            Try
                ChkGGrpReq.Checked = IIf(GSetupArr(GGROUPREQ) = "Y", True, False)
            Catch
            End Try

            TxtHalfPgLn.Text = GSetupArr(GHALFLINES)
            ' Val reads the leading number of the text. For example, "2" and "2x" both give index
            ' 2, while blank or non-numeric text gives index 0, the first entry.
            CboGRndOffVal.SelectedIndex = Val(GSetupArr(GROUNDTAX))
            ChkChqNoBlank.Checked = IIf(GSetupArr(GBLANKCHQNO) = "Y", True, False)
            ChkICode.Checked = IIf(GSetupArr(GGICODE) = "Y", True, False)

            ChkPrnRecLine.Checked = IIf(GSetupArr(GPRNRECEIVED) = "Y", True, False)
            CboACommType.SelectedIndex = GSetupArr(GACOMMTYPE)
            CboTdsType.SelectedIndex = GSetupArr(GTDSTYPE)

            TxtTCText.Text = GSetupArr(GTCPROMPT)
            TxtQTCStr.Text = GSetupArr(GQTCTEXT)
            TxtOTCStr.Text = GSetupArr(GOTCTEXT)

            ' The logic is inverted here: only an exact "N" clears the box. Blank, "Y" or any
            ' other text checks it.
            ChkClubChNo.Checked = IIf(GSetupArr(GDCCLUB) = "N", False, True)
            ChkPrnGDes.Checked = IIf(GSetupArr(GPRNGDESC) = "Y", True, False)
            ChkPrnGDesGnm.Checked = IIf(GSetupArr(GPRNGDESCGNM) = "Y", True, False)
            ChkQCourier.Checked = IIf(GSetupArr(GQCOURIER) = "Y", True, False)
            ChkOCourier.Checked = IIf(GSetupArr(GOCOURIER) = "Y", True, False)
            ChkPrnGrpGd.Checked = IIf(GSetupArr(GPRNGROUP) = "Y", True, False)

            chkUTFlag.Checked = IIf(GSetupArr(GUTAPPLI) = "Y", True, False)
            txtVendorId.Text = GSetupArr(GVENDORID)
            txtIntrCode.Text = GSetupArr(GINTERNALCD)

            txtCompRt.Text = GSetupArr(GCOMPRATE)
            ' Both radio buttons are set from the same test, so exactly one is checked. A stored 1
            ' selects RdValue, and anything else, including 0 or blank, selects RdRate.
            RdRate.Checked = IIf(GSetupArr(GRTVALOPT) <> 1, True, False)
            RdValue.Checked = IIf(GSetupArr(GRTVALOPT) = 1, True, False)
            ' Unlike the other account combos, CboJobExp gets no Tag, so only the list position
            ' reflects the stored id.
            CboJobExp.SelectedIndex = Tool.GetCboValue(CboJobExp, GSetupArr(GJOBEXPAC), 80, -1)
            ChkPurInvDisc.Checked = IIf(GSetupArr(GPURCINVDISC) = "Y", True, False)
            ChkSalInvDisc.Checked = IIf(GSetupArr(GSALEINVDISC) = "Y", True, False)
            TxtPTDiscStr.Text = GSetupArr(GPINVDISCSTR)
            TxtSTDiscStr.Text = GSetupArr(GSINVDISCSTR)
            ChkInvGrid.Checked = IIf(GSetupArr(GINVGRIDENTRY) = "Y", True, False)
            ChkDupCust.Checked = IIf(GSetupArr(GDUPLICATECUST) = "Y", True, False)
            ChkDupSup.Checked = IIf(GSetupArr(GDUPLICATESUPP) = "Y", True, False)
            ChkAgComm.Checked = IIf(GSetupArr(GAGCOMMYN) = "Y", True, False)
            ' The agent commission account is looked up only when the flag is "Y". Otherwise the
            ' box is blanked, so an id still stored under GAGCOMMAC is not shown.
            If GSetupArr(GAGCOMMYN) = "Y" Then TxtAgCommAc.SetHelpValue(GSetupArr(GAGCOMMAC)) Else TxtAgCommAc.Text = ""
            ChkGrpNminNewLn.Checked = IIf(GSetupArr(GGRPNMINNEWLN) = "Y", True, False)
            ' This setting comes from the ViewAuditCol variable rather than from GSetupArr.
            chkAuditFlag.Checked = ViewAuditCol
            Try
                chkCompFont.Checked = IIf(GSetupArr(GICMPCHANGE) = "Y", True, False)
                ' The style text is read by position: a "b" in the first character adds Bold, an
                ' "i" in the second adds Italic, and a "u" in the third adds Underline. Thus "biu"
                ' gives all three, "b-u" gives Bold and Underline, and "-i" gives Italic. Mid
                ' returns "" past the end of the text, so a short string simply adds fewer flags.
                Dim FntStyle As FontStyle = FontStyle.Regular
                If Len(GSetupArr(GICMPFONTSTYLE)) > 0 Then
                    ' Each flag is added at most once, so the addition combines the FontStyle bits
                    ' the same way Or would.
                    FntStyle += IIf(Mid(GSetupArr(GICMPFONTSTYLE), 1, 1) = "b", FontStyle.Bold, 0)
                    FntStyle += IIf(Mid(GSetupArr(GICMPFONTSTYLE), 2, 1) = "i", FontStyle.Italic, 0)
                    FntStyle += IIf(Mid(GSetupArr(GICMPFONTSTYLE), 3, 1) = "u", FontStyle.Underline, 0)
                End If
                ' The font is built from the stored name, a size converted from GICMPFONTS and the
                ' style above, measured in points. If building it throws, the empty Catch leaves
                ' both the dialog font and the label unchanged.
                InvFontDialog1.Font = New System.Drawing.Font(GSetupArr(GICMPFONTN).ToString, GSetupArr(GICMPFONTS), FntStyle, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                ' The label shows the three raw stored parts joined by commas, for example
                ' "Arial,12,b".
                lblCompFont.Text = GSetupArr(GICMPFONTN) & "," & GSetupArr(GICMPFONTS) & "," & GSetupArr(GICMPFONTSTYLE)
            Catch
            End Try
            chkAgency.Checked = IIf(GSetupArr(GAGENCYOPT) = "Y", True, False)
            chkGarm.Checked = IIf(GSetupArr(GGARMYN) = "Y", True, False)
            chkJobWork.Checked = IIf(GSetupArr(GJOBWORKOPT) = "Y", True, False)
            TxtQ1.Text = GSetupArr(GGARMQ1)
            TxtQ2.Text = GSetupArr(GGARMQ2)
            TxtQ3.Text = GSetupArr(GGARMQ3)
            TxtQ4.Text = GSetupArr(GGARMQ4)
            TxtQ5.Text = GSetupArr(GGARMQ5)
            TxtQ6.Text = GSetupArr(GGARMQ6)
            TxtQ7.Text = GSetupArr(GGARMQ7)
            TxtQ8.Text = GSetupArr(GGARMQ8)
            TxtQ9.Text = GSetupArr(GGARMQ9)
            TxtQ10.Text = GSetupArr(GGARMQ10)
            TxtDueTitle.Text = GSetupArr(GDUETITLE)
            TxtDueDet.Text = GSetupArr(GDUEDETAIL)
            TxtDueRemark.Text = GSetupArr(GDUEREMARK)
            TxtGText1.Text = GSetupArr(GGTEXT1)
            TxtGText2.Text = GSetupArr(GGTEXT2)
            TxtGText3.Text = GSetupArr(GGTEXT3)
            TxtGText4.Text = GSetupArr(GGTEXT4)
            TxtGText5.Text = GSetupArr(GGTEXT5)
            TxtGText6.Text = GSetupArr(GGTEXT6)
            TxtGText7.Text = GSetupArr(GGTEXT7)
            TxtGText8.Text = GSetupArr(GGTEXT8)
            TxtGNum1.Text = GSetupArr(GGNUMBER1)
            TxtGNum2.Text = GSetupArr(GGNUMBER2)
            TxtGNum3.Text = GSetupArr(GGNUMBER3)
            TxtGNum4.Text = GSetupArr(GGNUMBER4)
            TxtGDate1.Text = GSetupArr(GGDATE1)
            TxtGDate2.Text = GSetupArr(GGDATE2)

            ChkQtyFormula.Checked = IIf(GSetupArr(GQTYFORMULA) = "Y", True, False)
            ChkQtyDed.Checked = IIf(GSetupArr(GQTYDEDUCT) = "Y", True, False)
            TxtQDeduct.Text = GSetupArr(GQDEDTITLE)
            ' iGFlag is reused by both column loops below. Each pass copies one row of the goods
            ' help-column table into its own group of controls.
            Dim iGFlag As Integer = 0
            Try
                ChkGdHelpCol.Checked = IIf(GSetupArr(GGDHELPCOL) = "Y", True, False)
                ' Each row supplies element 2 to the checkbox and elements 1, 3 and 4 to the three
                ' text boxes. Rows past position 6 match no Case and are ignored, and a shorter
                ' table leaves the later groups untouched. An error in one row stops the remaining
                ' rows but not the settings after this Try.
                For iGFlag = 0 To GoodsHelpColArr.Count - 1
                    Select Case iGFlag
                        Case 0
                            chkGName.Checked = GoodsHelpColArr(iGFlag)(2)
                            TxtGName.Text = GoodsHelpColArr(iGFlag)(1)
                            TxtGNameT.Text = GoodsHelpColArr(iGFlag)(3)
                            TxtGNameW.Text = GoodsHelpColArr(iGFlag)(4)
                        Case 1
                            ChkGICODE.Checked = GoodsHelpColArr(iGFlag)(2)
                            TxtGIcode.Text = GoodsHelpColArr(iGFlag)(1)
                            TxtGIcodeT.Text = GoodsHelpColArr(iGFlag)(3)
                            TxtGIcodeW.Text = GoodsHelpColArr(iGFlag)(4)
                        Case 2
                            ChkGHSN.Checked = GoodsHelpColArr(iGFlag)(2)
                            TxtGhsn.Text = GoodsHelpColArr(iGFlag)(1)
                            TxtGhsnT.Text = GoodsHelpColArr(iGFlag)(3)
                            TxtGhsnW.Text = GoodsHelpColArr(iGFlag)(4)
                        Case 3
                            ChkGGSTRT.Checked = GoodsHelpColArr(iGFlag)(2)
                            TxtGgstrt.Text = GoodsHelpColArr(iGFlag)(1)
                            TxtGgstrtT.Text = GoodsHelpColArr(iGFlag)(3)
                            TxtGgstrtW.Text = GoodsHelpColArr(iGFlag)(4)
                        Case 4
                            ChkGCESSRT.Checked = GoodsHelpColArr(iGFlag)(2)
                            TxtGcessrt.Text = GoodsHelpColArr(iGFlag)(1)
                            TxtGcessrtT.Text = GoodsHelpColArr(iGFlag)(3)
                            TxtGcessrtW.Text = GoodsHelpColArr(iGFlag)(4)
                        Case 5
                            ChkGTYPE.Checked = GoodsHelpColArr(iGFlag)(2)
                            TxtGTYPE.Text = GoodsHelpColArr(iGFlag)(1)
                            TxtGTYPET.Text = GoodsHelpColArr(iGFlag)(3)
                            TxtGTYPEW.Text = GoodsHelpColArr(iGFlag)(4)
                        Case 6
                            ChkGDETAIL.Checked = GoodsHelpColArr(iGFlag)(2)
                            TxtGdetail.Text = GoodsHelpColArr(iGFlag)(1)
                            TxtGdetailT.Text = GoodsHelpColArr(iGFlag)(3)
                            TxtGdetailW.Text = GoodsHelpColArr(iGFlag)(4)
                    End Select
                Next
            Catch
            End Try
            ' The party help-column table is copied in the same way across eight positions, 0 to
            ' 7. A failure here is also contained by its own Try.
            Try
                ChkPartyHelpCol.Checked = IIf(GSetupArr(GPARTYHELPCOL) = "Y", True, False)
                For iGFlag = 0 To PartyHelpColArr.Count - 1
                    Select Case iGFlag
                        Case 0
                            ChkPName.Checked = PartyHelpColArr(iGFlag)(2)
                            TxtPName.Text = PartyHelpColArr(iGFlag)(1)
                            TxtPNameT.Text = PartyHelpColArr(iGFlag)(3)
                            TxtPNameW.Text = PartyHelpColArr(iGFlag)(4)
                        Case 1
                            ChkPType.Checked = PartyHelpColArr(iGFlag)(2)
                            TxtPType.Text = PartyHelpColArr(iGFlag)(1)
                            TxtPTypeT.Text = PartyHelpColArr(iGFlag)(3)
                            TxtPTypeW.Text = PartyHelpColArr(iGFlag)(4)
                        Case 2
                            ChkPgstno.Checked = PartyHelpColArr(iGFlag)(2)
                            TxtPGSTNo.Text = PartyHelpColArr(iGFlag)(1)
                            TxtPGSTNoT.Text = PartyHelpColArr(iGFlag)(3)
                            TxtPGSTNoW.Text = PartyHelpColArr(iGFlag)(4)
                        Case 3
                            ChkPBal.Checked = PartyHelpColArr(iGFlag)(2)
                            TxtPBal.Text = PartyHelpColArr(iGFlag)(1)
                            TxtPBalT.Text = PartyHelpColArr(iGFlag)(3)
                            TxtPBalW.Text = PartyHelpColArr(iGFlag)(4)
                        Case 4
                            ChkPArea.Checked = PartyHelpColArr(iGFlag)(2)
                            TxtPArea.Text = PartyHelpColArr(iGFlag)(1)
                            TxtPAreaT.Text = PartyHelpColArr(iGFlag)(3)
                            TxtPAreaW.Text = PartyHelpColArr(iGFlag)(4)
                        Case 5
                            ChkPCity.Checked = PartyHelpColArr(iGFlag)(2)
                            TxtPCity.Text = PartyHelpColArr(iGFlag)(1)
                            TxtPCityT.Text = PartyHelpColArr(iGFlag)(3)
                            TxtPCityW.Text = PartyHelpColArr(iGFlag)(4)
                        Case 6
                            ChkPState.Checked = PartyHelpColArr(iGFlag)(2)
                            TxtPState.Text = PartyHelpColArr(iGFlag)(1)
                            TxtPStateT.Text = PartyHelpColArr(iGFlag)(3)
                            TxtPStateW.Text = PartyHelpColArr(iGFlag)(4)
                        Case 7
                            ChkPGSTTYPE.Checked = PartyHelpColArr(iGFlag)(2)
                            TxtPGSTTYPE.Text = PartyHelpColArr(iGFlag)(1)
                            TxtPGSTTYPET.Text = PartyHelpColArr(iGFlag)(3)
                            TxtPGSTTYPEW.Text = PartyHelpColArr(iGFlag)(4)
                    End Select
                Next
            Catch
            End Try
            chkTOUR.Checked = IIf(GSetupArr(GTOURFLAG) = "Y", True, False)
            CboTourAc.Tag = GSetupArr(GTOURAC)
            CboTourAc.SelectedIndex = Tool.GetCboValue(CboTourAc, GSetupArr(GTOURAC), 80, -1)
            CboAddrOPt.SelectedIndex = GSetupArr(GADDROPT)
            txtTransP.Text = GSetupArr(GTRANSTITLE)
            txtCUSTP.Text = GSetupArr(GCUSTTITLE)
            txtSUPPP.Text = GSetupArr(GSUPPTITLE)
            txtBussLine.Text = GSetupArr(GBUSSLINE)
            ChkLblTot1.Checked = IIf(GSetupArr(GTEXTTILLBLTOT1) = "Y", True, False)
            ChkLblTot2.Checked = IIf(GSetupArr(GTEXTTILLBLTOT2) = "Y", True, False)
            chkLPadAddress.Checked = IIf(GSetupArr(GLPADADDR) = "Y", True, False)
            ' One stored number drives both controls. For example, "2" checks the box and selects
            ' index 2, while "0" or blank clears the box and selects index 0.
            ChkGFirstCol.Checked = IIf(Val(GSetupArr(GFIRSTCOL)) > 0, True, False)
            CboGFirstsCol.SelectedIndex = Val(GSetupArr(GFIRSTCOL))

            ChkQtyDet.Checked = IIf(GSetupArr(GQTYLOTDET) = "Y", True, False)
            txtLText1.Text = GSetupArr(GLTEXT1)
            txtLText2.Text = GSetupArr(GLTEXT2)
            txtLText3.Text = GSetupArr(GLTEXT3)
            TxtLNumber1.Text = GSetupArr(GLNUMB1)
            TxtLDesc1.Text = GSetupArr(GLOTDESC)
            ChkLPrnQty.Checked = IIf(GSetupArr(GLPRNQTY) = "Y", True, False)
            ChkLPrnQtyCol.Checked = IIf(GSetupArr(GLPRNQTYINCOL) = "Y", True, False)
            ChkPrnGDesGnmCh.Checked = IIf(GSetupArr(GPRNGDESCGNMCH) = "Y", True, False)
            ChkIMULTIPG.Checked = IIf(GSetupArr(GIMULTIPG) = "Y", True, False)

            chkJwellary.Checked = IIf(GSetupArr(GJWELLARY) = "Y", True, False)
            txtJOthChrg.Text = GSetupArr(GJTIOTHCHRG)
            ChkPartyGds.Checked = IIf(GSetupArr(GPARTYGDS) = "Y", True, False)
            ChkViewAllGds.Checked = IIf(GSetupArr(GALLGDSHLP) = "Y", True, False)
            chkInvoiceBorder.Checked = IIf(GSetupArr(GINVBORDER) = "Y", True, False)
            ' The bank details come from module-level variables rather than from GSetupArr.
            TxtBranchNm.Text = BBranchNm
            TxtMicrCd.Text = BMICRCode
            TxtBSRCd.Text = BBSRCode
            CboAcType.Text = BAccType
            TxtInvBottom.Text = GSetupArr(GINVBOTTOM)
            TxtLDate.Text = GSetupArr(GLDATE)
            chkCashIClr.Checked = IIf(GSetupArr(GNOTCASHICLR) = "Y", True, False)
            chkPrnInvGrp.Checked = IIf(GSetupArr(GPRNINVGRP) = "Y", True, False)
            CboLogistic.SelectedIndex = Val(GSetupArr(GLOGISTIC))
            TxtLCText1.Text = GSetupArr(GLCTEXT1)
            TxtLCText2.Text = GSetupArr(GLCTEXT2)
            TxtLCText3.Text = GSetupArr(GLCTEXT3)
            TxtLCText4.Text = GSetupArr(GLCTEXT4)
            TxtLCText5.Text = GSetupArr(GLCTEXT5)
            TxtLCText6.Text = GSetupArr(GLCTEXT6)
            TxtLCText7.Text = GSetupArr(GLCTEXT7)
            TxtLCText8.Text = GSetupArr(GLCTEXT8)
            TxtLCText9.Text = GSetupArr(GLCTEXT9)
            TxtLCNum1.Text = GSetupArr(GLCNUMB1)
            TxtLCDate1.Text = GSetupArr(GLCDATE1)
            chkInvEntMon.Checked = IIf(GSetupArr(GSELINVMONTH) = "Y", True, False)
            ChkLPadOrder.Checked = IIf(GSetupArr(GLPADORDER) = "Y", True, False)
            ChkLPadQuot.Checked = IIf(GSetupArr(GLPADQUOTATION) = "Y", True, False)

            CboOQFormat.SelectedIndex = Val(GSetupArr(GOQFORMAT))
            TxtINVREM.Text = GSetupArr(GINVREMARK)
            ChkLbl2date.Checked = IIf(GSetupArr(GLBL2DATE) = "Y", True, False)
            ChkMedBatch.Checked = IIf(GSetupArr(GMEDBATCH) = "Y", True, False)
            ChkGdNmClub.Checked = IIf(GSetupArr(GCLUBGOODS) = "Y", True, False)
            ChkLbl1Num.Checked = IIf(GSetupArr(GLBL1NUM) = "Y", True, False)
            TxtLbl1Dec.Text = GSetupArr(GLBL1DEC)
            ChkLbl2Num.Checked = IIf(GSetupArr(GLBL2NUM) = "Y", True, False)
            TxtLbl2Dec.Text = GSetupArr(GLBL2DEC)
            ChkPurcRate.Checked = IIf(GSetupArr(GPURCRATE) = "Y", True, False)
            ChkGdNotBlank.Checked = IIf(GSetupArr(GGDNOTBLANK) = "Y", True, False)
            ' Each pair of single quotes in the stored text is shown as one, so text stored as
            ' ab''c appears as ab'c.
            TxtTICmpOur.Text = GSetupArr(GTICMPOUR).ToString.Replace("''", "'")
            ChkClrInv.Checked = IIf(GSetupArr(GCLRINV) = "Y", True, False)
            TxtTIDELChal.Text = GSetupArr(GTIDELCHAL)
            chkTDSTot.Checked = IIf(GSetupArr(GINVTDSTOT) = "Y", True, False)
            ' Both boxes are set from the same stored value. A 1 checks only the first, a 2 checks
            ' only the second, and any other value leaves both unchecked.
            ChkPrnICd1.Checked = IIf(GSetupArr(GPRINTICODE) = 1, True, False)
            ChkPrnICd2.Checked = IIf(GSetupArr(GPRINTICODE) = 2, True, False)
            txtTIVNO.Text = GSetupArr(GTIVNO)
            chkJobExpRt.Checked = IIf(GSetupArr(GJOBRATE) = "Y", True, False)
            ChkUpdtRtPrt.Checked = IIf(GSetupArr(GUPDTRTTOPARTY) = "Y", True, False)
        Catch ex As Exception
            MsgBox("Some settings could not be shown: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try

        ' SetHelpValue runs in its own Try, so a failed lookup only skips this one box.
        Try
            TxtIParty.SetHelpValue(GSetupArr(GINTERBANKID))
        Catch
        End Try
        ' The assignments from here to the logistic block have no Try around them. An exception
        ' raised here, such as a bad index into GSetupArr, leaves ShowRecord and reaches its
        ' caller.
        TxtTIPackages.Text = GSetupArr(GTIPACKAGES)
        TxtTIModel.Text = GSetupArr(GTIMODEL)
        TxtTIColor.Text = GSetupArr(GTICOLOR)
        txtQuotTitle.Text = GSetupArr(GQUOTATIONTITLE)
        txtPerformaTitle.Text = GSetupArr(GPERFORMATITLE)
        ChkRemFocus.Checked = IIf(GSetupArr(GREMFOCUS) = "Y", True, False)
        ChkBRECONDATE.Checked = IIf(GSetupArr(GBRECONDATE) = "Y", True, False)
        ChkHP2COPY.Checked = IIf(GSetupArr(GHP2COPY) = "Y", True, False)
        TxtTCForCash.Text = GSetupArr(GTCFORCASH)
        TxtTCForHP.Text = GSetupArr(GTCFORHP)
        ChkProdMargin.Checked = IIf(GSetupArr(GPRODMARGIN) = "Y", True, False)
        ChkJWWorkDet.Checked = IIf(GSetupArr(GJWWORKDET) = "Y", True, False)
        ChkDCStockIN.Checked = IIf(GSetupArr(GDCSTOCKIN) = "Y", True, False)
        ' When the logistic option is above zero, text boxes 10 and 11 mirror GTIMODEL and
        ' GTICOLOR, the same values already shown in TxtTIModel and TxtTIColor. Otherwise those
        ' two boxes are not touched.
        If Val(GSetupArr(GLOGISTIC)) > 0 Then
            TxtLCText10.Text = GSetupArr(GTIMODEL)
            TxtLCText11.Text = GSetupArr(GTICOLOR)
        End If
        Try
            ChkBindPSGrid.Checked = IIf(GSetupArr(GBINDPSGRID) = "Y", True, False)
        Catch
        End Try

        Try
            txtTVehInfo.Text = GSetupArr(GTVEHINFO)
        Catch
        End Try

        Try
            ChkPrntHdrOrg.Checked = IIf(GSetupArr(GLPADORGONLY) = "Y", True, False)
        Catch
        End Try

        Try
            ChkGrid2Dec.Checked = IIf(GSetupArr(GAMT2DEC) = "Y", True, False)
        Catch
        End Try

        Try
            TxtASignPath.Text = GSetupArr(ASIGNPATH)
        Catch
        End Try

        Try
            ' The option text is searched for the letters "P" and "S". "PS" checks both boxes, "S"
            ' checks only chkSInvGDet, and blank checks neither. The search is case-sensitive, so
            ' a lowercase "p" does not count.
            chkPInvGDet.Checked = IIf(GSetupArr(GGDINVOPT).ToString.IndexOf("P") > -1, True, False)
            chkSInvGDet.Checked = IIf(GSetupArr(GGDINVOPT).ToString.IndexOf("S") > -1, True, False)
        Catch
        End Try

        Try
            ' The job-work challan prefix and postfix come from module-level variables.
            TxtJWChalPrefix.Text = JWChalPrefix
            TxtJWChalPostix.Text = JWChalPostfix
        Catch
        End Try

        Try
            ' SetupArr, not GSetupArr, picks one of four radio buttons. A 1, 2 or 4 selects RdFRw,
            ' RdFFG or RdFWP in turn, and any other value, including 0 and 3, falls to RdFTR.
            Select Case SetupArr(SGDTYPE)
                Case 1
                    RdFRw.Checked = True
                Case 2
                    RdFFG.Checked = True
                Case 4
                    RdFWP.Checked = True
                Case Else
                    RdFTR.Checked = True
            End Select
        Catch
        End Try

        Try
            ' These SetupArr flags are compared with the number 1, not with "Y".
            chkSGsumFlag.Checked = IIf(SetupArr(SGSUMFLAG) = 1, True, False)
        Catch
        End Try

        Try
            chkInvMonth.Checked = IIf(SetupArr(SGINVPFXMONTH) = 1, True, False)
            chkSeperator.Checked = IIf(SetupArr(SGINVPFXSEPTR) = 1, True, False)
        Catch
        End Try

        Try
            ' The second set of bank boxes comes from the IB variables, kept apart from the first
            ' set loaded from the B variables.
            TxtBName2.Text = IBname
            TxtAcNo2.Text = IBAcNo
            TxtIFSC2.Text = IBIFSC
            TxtBranchNm2.Text = IBBranch
            TxtMicrCd2.Text = IBMICR
            TxtBSRCd2.Text = IBBSRCd
            CboAcType2.Text = IBAccType
        Catch
        End Try
        Try
            ChkGoodsCuttingDet.Checked = CuttingDetFlag
        Catch
        End Try
        Try
            chkSPOSAllowDiff.Checked = SPOSAllowDiff
        Catch
        End Try
        Try
            ' Both lookups share one Try, so if the TDS account lookup throws, the TCS account is
            ' never set.
            TxtTDSAc.SetHelpValue(SetupArr(SDEFTDSAC))
            TxtTCSAc.SetHelpValue(SetupArr(SDEFTCSAC))
        Catch
        End Try
        Try
            txtPOPostalAddr.Text = SetupArr(SPOPOSTALADDR)
        Catch
        End Try
        Try
            chkInvDefEDIT.Checked = IIf(SetupArr(SINVDEFEDIT) = "Y", True, False)
        Catch
        End Try
        Try
            chkINVGDCOMM.Checked = IIf(SetupArr(SINVGDCOMM) = "Y", True, False)
        Catch
        End Try
        Try
            ' The stored value is used directly as the list position. A value outside the list's
            ' range throws and is swallowed, which leaves the previous selection in place.
            cboTCSType.SelectedIndex = SetupArr(STCSTYPE)
        Catch
        End Try
        Try
            ' The registration checkbox is shown and loaded only when CurrYear is 2023 or later.
            ' For CurrYear 2022 it is hidden and its checked state is left as it was.
            If CurrYear >= 2023 Then
                ChkUDYMRegNo.Visible = True
                ChkUDYMRegNo.Checked = IIf(SetupArr(SUDYMREGNO) = "Y", True, False)
            Else
                ChkUDYMRegNo.Visible = False
            End If
        Catch
        End Try
        Try
            ' This is the last setting, read from SetupArr under SUPDTOPBAL. Like most of the
            ' settings before it, only an exact "Y" checks the box.
            ChkRefrOpBalParty.Checked = IIf(SetupArr(SUPDTOPBAL) = "Y", True, False)
        Catch
        End Try


    End Sub


End Class
End Namespace
