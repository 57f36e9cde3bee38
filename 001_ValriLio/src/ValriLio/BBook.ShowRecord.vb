' Loads one bank-book entry into the form: a few fields come from the selected grid row, and the
' rest come from the full BBOOK row read by its SRNO through the shared structY command and
' reader. Fields are filled in small Try groups whose errors are swallowed, so a bad or absent
' column stops only the rest of its own group. For the GARROLIN and Velvetia modes, it also looks
' up the party's registration and activation status in the StructLoad and StructVLoad databases,
' then sets panels, check boxes and a short status code. It ends by running the party-change
' handler so the party-dependent parts of the form are refreshed.
Imports System.Data.OleDb
Imports My.Resources
Imports System.Math

Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' xRowId is a grid row index; the default of -1 means "use the grid's current row", so callers
    ''' that pass nothing always show what the user has selected.
    ''' </summary>
    Private Sub ShowRecord(Optional ByVal xRowId As Integer = -1)
        'THIS SUBROUTUINE IS USED TO DISPLAY THE RECORD IN VARIOUS FIELDS

        Dim b As Integer = 0
        ' The status code is rebuilt from empty on every call, because the LoadKey lookups below
        ' only append characters to it.
        lblOldUpdate.Text = ""
        ' The flag is reset to True on each call, and only the PE case of AUTOTDSAT further down
        ' turns it off, so a value from the previously shown record never carries over.
        TDSChalFlag = True
        Try
            ' If the grid has no current row, this line throws, and the outer Catch shows the
            ' message box, so nothing is loaded.
            If xRowId = -1 Then xRowId = DGrdLst.CurrentRow.Index
            ' BBookID is the SRNO used as the key of the BBOOK query below, so it must be set
            ' before that query is built.
            BBookID = DGrdLst.Rows(xRowId).Cells(DgSRNO.Name).Value
            PartyID = DGrdLst.Rows(xRowId).Cells(DgPARTYID.Name).Value
            PType = DGrdLst.Rows(xRowId).Cells(DgTYPE.Name).Value
            ' The header fields share one Try, so a failure on any line, such as a null in a cell
            ' assigned straight to Text, skips every later header field but still lets the BBOOK
            ' row be read.
            Try
                DtDate.Text = DGrdLst.Rows(xRowId).Cells(DDgDate.Name).Value
                DtADate.Text = DGrdLst.Rows(xRowId).Cells(DDgADATE.Name).Value
                TxtCHQNO.Text = DGrdLst.Rows(xRowId).Cells(DgCHQNO.Name).Value
                CboParty.Text = ""
                ' A party id of zero or less leaves the party box blank and leaves PTypeStr as it
                ' was.
                If PartyID > 0 Then
                    CboParty.Text = DGrdLst.Rows(xRowId).Cells(DgPARTYNM.Name).Value
                    PTypeStr = DGrdLst.Rows(xRowId).Cells(DgPARTYPTY.Name).Value
                End If
                ' Abs makes the amount appear positive whatever sign is stored; for example, a
                ' cell of -1500 shows as 1500, and a null or missing cell gives an empty box.
                TxtAMOUNT.Text = If(DGrdLst.Rows(xRowId).Cells(DgPAMOUNT.Name).Value Is Nothing OrElse IsDBNull(DGrdLst.Rows(xRowId).Cells(DgPAMOUNT.Name).Value), "", Abs(DGrdLst.Rows(xRowId).Cells(DgPAMOUNT.Name).Value))
                TxtREMARK.Text = Convert.ToString(DGrdLst.Rows(xRowId).Cells(DgREMARK.Name).Value)
                ' The slip number is only loaded in the pay-slip-received mode.
                If OptionFlag = BPAYSLIP_CRECEIVED Then
                    TxtSLIPNO.Text = DGrdLst.Rows(xRowId).Cells(DgSLIPNO.Name).Value.ToString
                End If
                TxtOBANK.Text = DGrdLst.Rows(xRowId).Cells(DgOBANK.Name).Value
                cboOcity.Text = DGrdLst.Rows(xRowId).Cells(DgOCITY.Name).Value
                ' The stored cheque type is one-based while the combo index is zero-based; for
                ' example, 2 selects index 1, and 0 gives index -1, which clears the selection.
                If DGrdLst.Rows(xRowId).Cells(DgCHQTYPE.Name).Value > -1 Then CboChqType.SelectedIndex = DGrdLst.Rows(xRowId).Cells(DgCHQTYPE.Name).Value - 1
                ' The amount box's Leave handler runs directly, so whatever it derives from the
                ' amount is refreshed just as when the user tabs out of the box.
                TxtAMOUNT_Leave(TxtAMOUNT, Nothing)
            Catch
            End Try
            ' Bill id and number are cleared first, so they stay empty or zero unless the invoice
            ' block below reaches the point where it reads them.
            xBillId = 0
            xBillNo = ""
            ' The query text is built by joining in the SRNO, so BBookID must hold the numeric key
            ' taken from the grid.
            structY.Cmd = New OleDbCommand("SELECT * FROM BBOOK WHERE SRNO = " & BBookID, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            structY.Dr.Read()
            ' Read is called once, and HasRows decides whether anything is loaded; with no
            ' matching row, all the fields below keep their earlier values.
            If structY.Dr.HasRows Then
                Try
                    ' Only the cheque-paid mode has the salary and other TDS breakup; every other
                    ' mode simply hides both detail buttons.
                    If OptionFlag = BCHEQUE_CPAID Then
                        ' Val turns a null or blank STYPE into 0, which falls through to the plain
                        ' case; 1 picks salary, 2 picks other, and in those two cases the type
                        ' panel is locked and the challan button is hidden.
                        If Val(structY.Dr("STYPE").ToString) = 1 Then
                            RdSal.Checked = True
                            BtnChalDet.Visible = False
                            PnlSType.Enabled = False
                        ElseIf Val(structY.Dr("STYPE").ToString) = 2 Then
                            RdOth.Checked = True
                            BtnChalDet.Visible = False
                            PnlSType.Enabled = False
                        Else
                            RdNo.Checked = True
                            BtnChalDet.Visible = True
                            PnlSType.Enabled = True
                        End If
                        ' The TDS detail button is hidden only when a challan is already entered
                        ' (CHLENT is Y) and the type is plain; in every other combination it is
                        ' shown.
                        BtnTDet.Visible = IIf(structY.Dr("CHLENT").ToString = "Y" And RdNo.Checked = True, False, True)
                        ' The amount can be typed only for the plain type; for salary or other, it
                        ' comes from the breakup fields.
                        TxtAMOUNT.Enabled = IIf(RdNo.Checked, True, False)
                        TxtSTAmt.Text = structY.Dr("SAMT").ToString
                        TxtSTds.Text = structY.Dr("STDS").ToString
                        TxtSpf.Text = structY.Dr("SPF").ToString
                        TxtSpt.Text = structY.Dr("SPT").ToString
                        TxtSOth.Text = structY.Dr("SOTH").ToString
                        TxtSAdd1.Text = structY.Dr("SADD1").ToString
                        TxtSAdd2.Text = structY.Dr("SADD2").ToString
                        TxtSNet.Text = structY.Dr("SNET").ToString
                        ' The account boxes are cleared before each one is given the id read from
                        ' the row.
                        TxtSTDSA.Text = ""
                        TxtSPFA.Text = ""
                        TxtSPTA.Text = ""
                        TxtSOthA.Text = ""
                        TxtSAdd1A.Text = ""
                        TxtSAdd2A.Text = ""
                        TxtOTdsA.Text = ""
                        ' Val turns a null id into 0 before it is passed to SetHelpValue.
                        TxtSTDSA.SetHelpValue(Val(structY.Dr("STDSID").ToString))
                        TxtSPFA.SetHelpValue(Val(structY.Dr("SPFID").ToString))
                        TxtSPTA.SetHelpValue(Val(structY.Dr("SPTID").ToString))
                        TxtSOthA.SetHelpValue(Val(structY.Dr("SOTHID").ToString))
                        TxtSAdd1A.SetHelpValue(Val(structY.Dr("SADD1ID").ToString))
                        TxtSAdd2A.SetHelpValue(Val(structY.Dr("SADD2ID").ToString))
                        TxtOTAmt.Text = structY.Dr("OAMT").ToString
                        TxtOTdsA.SetHelpValue(Val(structY.Dr("OTDSID").ToString))
                        TxtOTds.Text = structY.Dr("OTDS").ToString
                        TxtONet.Text = structY.Dr("ONET").ToString
                        CboSect.Text = structY.Dr("OSECT").ToString
                        ' The section, rate and added-value fields each have their own Try, so a
                        ' missing column skips only that one field.
                        Try
                            CboSSect.Text = structY.Dr("SSECT").ToString
                            ' The TDS box is ticked exactly when the section text is not blank.
                            chkIsTDS.Checked = IIf(CboSSect.Text.Trim() = "", False, True)
                        Catch
                        End Try

                        Try
                            TxtTdsRate.Text = structY.Dr("TRATE").ToString
                        Catch
                        End Try
                        Try
                            TxtOAddVal.Text = structY.Dr("OADDVAL").ToString
                        Catch
                        End Try

                        ChkChlEnt.Checked = IIf(structY.Dr("CHLENT").ToString = "Y", True, False)
                        ' The challan date is passed as text with False for the second argument of
                        ' SetDateInShowFormat.
                        DtChDate.SetDateInShowFormat(structY.Dr("CHDATE").ToString, False)
                        TxtChNo.Text = structY.Dr("CHNO").ToString
                        TxtChAmt.Text = structY.Dr("CHAMT").ToString
                        TxtBsrCd.Text = structY.Dr("BSRCD").ToString

                        Try
                            ' GetValue here uses the same connection as the reader that is still
                            ' open; a value of PE means the challan comes from purchase entry, so
                            ' TDSChalFlag is turned off and the label says so.
                            If GetValue(structY.Con, "SELECT AUTOTDSAT FROM BALANCE WHERE SRNO = " & PartyID, False) = "PE" Then
                                TDSChalFlag = False
                                LblTDSChalMsg.Text = "TDS challan detail from Purchase invoice entry"
                            Else
                                LblTDSChalMsg.Text = "TDS challan detail from Pay-in-slip entry (Default)"
                            End If
                        Catch
                        End Try
                    Else
                        BtnTDet.Visible = False
                        BtnChalDet.Visible = False
                    End If


                Catch
                End Try
                ' Each of the next flags has its own Try, so a missing column only leaves that one
                ' control unchanged.
                Try
                    ChkAdvance.Checked = IIf(structY.Dr("ADVFLAG").ToString = "Y", True, False)
                Catch
                End Try
                Try
                    ' Both combo indexes come from numeric text; an index out of range throws and
                    ' also skips the BTYPE line that follows.
                    CboEXType.SelectedIndex = Val(structY.Dr("EXTYPE").ToString.Trim)
                    CboBTYPE.SelectedIndex = Val(structY.Dr("BTYPE").ToString.Trim)
                Catch
                End Try
                Try
                    chkExpDet.Checked = IIf(structY.Dr("EXPFLAG").ToString = "Y", True, False)
                Catch
                End Try
                ' Inter-bank is cleared first, so only a positive BLINK ticks it and fills the
                ' second bank box.
                ChkInterBank.Checked = False
                Try
                    OldBLink = structY.Dr("BLINK")
                    If OldBLink > 0 Then
                        TxtBank1.SetHelpValue(structY.Dr("BANK1"))
                        ChkInterBank.Checked = True
                    End If
                Catch
                    ' A null or missing BLINK cannot be stored in OldBLink, so the Catch resets it
                    ' to 0, which means no link.
                    OldBLink = 0
                End Try
                Try
                    CmbFxDed.SelectedIndex = Val(structY.Dr("FXSALE").ToString.Trim)
                Catch
                End Try
                ' The licence, invoice and registration sections exist only in the GARROLIN
                ' accountant, GARROLIN and Velvetia modes.
                If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                    Try
                        CboExec.Text = DGrdLst.Rows(xRowId).Cells(DgExecNm.Name).Value
                    Catch
                    End Try
                    Try
                        ' Val makes this quantity box show 0 for a blank or null value.
                        txtDSCQtyx.Text = Val(structY.Dr("DSCQTY").ToString)
                    Catch
                    End Try
                    Try
                        ' A null leaves its box unchecked; a missing column stops the rest of
                        ' this group.
                        ChkUpdt.Checked = Not IsDBNull(structY.Dr("SOFTUPDATE")) AndAlso CBool(structY.Dr("SOFTUPDATE"))
                        ChkETax.Checked = Not IsDBNull(structY.Dr("EASYTAX")) AndAlso CBool(structY.Dr("EASYTAX"))
                        ChkETds.Checked = Not IsDBNull(structY.Dr("ETDSR")) AndAlso CBool(structY.Dr("ETDSR"))
                        ChkEAudit.Checked = Not IsDBNull(structY.Dr("EASYAUDIT")) AndAlso CBool(structY.Dr("EASYAUDIT"))
                        ChkSTax.Checked = Not IsDBNull(structY.Dr("SERVTAX")) AndAlso CBool(structY.Dr("SERVTAX"))
                        ChkEROC.Checked = Not IsDBNull(structY.Dr("EASYROC")) AndAlso CBool(structY.Dr("EASYROC"))
                        ChkECma.Checked = Not IsDBNull(structY.Dr("EASYCMA")) AndAlso CBool(structY.Dr("EASYCMA"))
                        ChkEWealth.Checked = Not IsDBNull(structY.Dr("EASYWEALTH")) AndAlso CBool(structY.Dr("EASYWEALTH"))
                        chkeXbrl.Checked = Not IsDBNull(structY.Dr("EASYXBRL")) AndAlso CBool(structY.Dr("EASYXBRL"))
                        ChkeInv.Checked = Not IsDBNull(structY.Dr("EINVEST")) AndAlso CBool(structY.Dr("EINVEST"))
                        ChkEVat.Checked = Not IsDBNull(structY.Dr("EASYVAT")) AndAlso CBool(structY.Dr("EASYVAT"))
                    Catch
                    End Try
                    ' These lines assign the raw values with no null check, so the first null or
                    ' missing column stops every later line in this group; keep this order in mind
                    ' when adding fields here.
                    Try
                        ChkInst.Checked = structY.Dr("SOFTINSTALL")
                        iChkETax.Checked = structY.Dr("IEASYTAX")
                        iChkETds.Checked = structY.Dr("IETDSR")
                        iChkEAudit.Checked = structY.Dr("IEASYAUDIT")
                        iChkSTax.Checked = structY.Dr("ISERVTAX")
                        iChkEROC.Checked = structY.Dr("IEASYROC")
                        iChkECma.Checked = structY.Dr("IEASYCMA")
                        iChkEWealth.Checked = structY.Dr("IEASYWEALTH")
                        ichkeXbrl.Checked = structY.Dr("IEASYXBRL")
                        iChkeInv.Checked = structY.Dr("IEINVEST")
                        iChkEVat.Checked = structY.Dr("IEASYVAT")
                        ChkLan.Checked = structY.Dr("SOFTLAN")
                        LchkEasyOffice.Checked = structY.Dr("LEASYOFFICE")
                        lchkEasyVAT.Checked = structY.Dr("LEASYVAT")
                        lchkeInvest.Checked = structY.Dr("LEINVEST")
                        txtLANCount.Text = structY.Dr("LCONT")
                        ChkServ.Checked = structY.Dr("SOFTSERVICE")
                        SchkEasyOffice.Checked = structY.Dr("SEASYOFFICE")
                        SchkEasyVAT.Checked = structY.Dr("SEASYVAT")
                        SchkeInvest.Checked = structY.Dr("SEINVEST")
                        ' Service reason, DSC, other reason and received-by come last in the
                        ' group, so they are the first to be skipped when an earlier column fails.
                        cmbServiceType.Text = structY.Dr("SREASON")
                        chkDSC.Checked = structY.Dr("DSC")
                        txtDSCQty.Text = structY.Dr("DSCQTY")
                        ChkOther.Checked = structY.Dr("OTHER")
                        oPaymentType.Text = structY.Dr("OREASON")
                        cmbPayRcvdBy.Text = structY.Dr("RECEIVEDBY")
                    Catch
                    End Try
                    Try
                        ' Each of these clear flags is ticked only on an exact Y.
                        chkOCLR.Checked = IIf(structY.Dr("OCLR").ToString = "Y", True, False)
                        chkVCLR.Checked = IIf(structY.Dr("VCLR").ToString = "Y", True, False)
                        chkGCLR.Checked = IIf(structY.Dr("GCLR").ToString = "Y", True, False)
                        txtPayRemark.Text = structY.Dr("PAYREMARK").ToString
                    Catch
                    End Try
                    Try
                        txtEOSrNo.Text = structY.Dr("ESRNO").ToString.Trim
                        txtEVATSrno.Text = structY.Dr("VSRNO").ToString.Trim
                        txtLANCountVAT.Text = structY.Dr("VLCONT").ToString.Trim
                        ' The A and G serials have their own inner Try, so a missing column does
                        ' not stop the ESET and VSET choices that follow.
                        Try
                            txtASrno.Text = structY.Dr("ASRNO").ToString.Trim
                            txtGSrno.Text = structY.Dr("GSRNO").ToString.Trim
                        Catch
                        End Try
                        ' F, L and P each tick one option; any other value, including blank,
                        ' unticks all three explicitly.
                        Select Case structY.Dr("ESET").ToString.Trim
                            Case "F"
                                rdEOFull.Checked = True
                            Case "L"
                                rdEOLight.Checked = True
                            Case "P"
                                rdEOPopular.Checked = True
                            Case Else
                                rdEOFull.Checked = False
                                rdEOLight.Checked = False
                                rdEOPopular.Checked = False
                        End Select

                        ' VSET works the same way with a fourth code, U; any other value unticks
                        ' all four.
                        Select Case structY.Dr("VSET").ToString.Trim
                            Case "F"
                                rdEVatFull.Checked = True
                            Case "L"
                                rdEVatLight.Checked = True
                            Case "P"
                                rdEVatPopular.Checked = True
                            Case "U"
                                rdEVatUlight.Checked = True
                            Case Else
                                rdEVatFull.Checked = False
                                rdEVatLight.Checked = False
                                rdEVatPopular.Checked = False
                                rdEVatUlight.Checked = False
                        End Select
                    Catch
                    End Try
                    Try
                        chkNeedtoCheck.Checked = IIf(structY.Dr("NEEDTOCHECK").ToString.Trim = "Y", True, False)
                        ' xNotUpdt keeps the trimmed NOTUPDATE text as a string.
                        xNotUpdt = structY.Dr("NOTUPDATE").ToString.Trim
                    Catch
                    End Try
                    Try
                        ' An invoice counts as prepared when BILLNO is not blank; in that case the
                        ' box turns green and saving or preparing the invoice is disabled, so a
                        ' billed entry is not prepared twice.
                        chkInvPrepare.Checked = IIf(structY.Dr("BILLNO").ToString.Trim <> "", True, False)
                        chkInvPrepare.BackColor = IIf(chkInvPrepare.Checked = True, Color.Green, Color.AliceBlue)

                        If chkInvPrepare.Checked = True Then
                            btnSaveInvData.Enabled = False
                            btnPrepareInvoice.Enabled = False
                        Else
                            btnSaveInvData.Enabled = True
                            btnPrepareInvoice.Enabled = True
                        End If

                        ' All seven goods names are cleared first, so any slot whose id is not
                        ' above zero stays blank instead of showing the previous record's item.
                        TxtGoodsNm1.Text = ""
                        TxtGoodsNm2.Text = ""
                        TxtGoodsNm3.Text = ""
                        TxtGoodsNm4.Text = ""
                        TxtGoodsNm5.Text = ""
                        TxtGoodsNm6.Text = ""
                        TxtGoodsNm7.Text = ""

                        Try
                            If structY.Dr("GOODSID1") > 0 Then
                                TxtGoodsNm1.SetHelpValue(structY.Dr("GOODSID1"))
                            End If
                            If structY.Dr("GOODSID2") > 0 Then
                                TxtGoodsNm2.SetHelpValue(structY.Dr("GOODSID2"))
                            End If
                            If structY.Dr("GOODSID3") > 0 Then
                                TxtGoodsNm3.SetHelpValue(structY.Dr("GOODSID3"))
                            End If
                            If structY.Dr("GOODSID4") > 0 Then
                                TxtGoodsNm4.SetHelpValue(structY.Dr("GOODSID4"))
                            End If
                            If structY.Dr("GOODSID5") > 0 Then
                                TxtGoodsNm5.SetHelpValue(structY.Dr("GOODSID5"))
                            End If
                            If structY.Dr("GOODSID6") > 0 Then
                                TxtGoodsNm6.SetHelpValue(structY.Dr("GOODSID6"))
                            End If
                            If structY.Dr("GOODSID7") > 0 Then
                                TxtGoodsNm7.SetHelpValue(structY.Dr("GOODSID7"))
                            End If
                        Catch
                        End Try


                        ' Lines one to six of the invoice and its totals share one Try, so a
                        ' missing column stops all the later totals.
                        Try
                            txtAmt1.Text = structY.Dr("GAMT1").ToString
                            txtTaxAmt1.Text = structY.Dr("GTAXAMT1").ToString
                            txtTotAmt1.Text = structY.Dr("GTOTAMT1").ToString
                            txtGCat1.Text = structY.Dr("GCAT1").ToString

                            txtAmt2.Text = structY.Dr("GAMT2").ToString
                            txtTaxAmt2.Text = structY.Dr("GTAXAMT2").ToString
                            txtTotAmt2.Text = structY.Dr("GTOTAMT2").ToString
                            txtGCat2.Text = structY.Dr("GCAT2").ToString

                            txtAmt3.Text = structY.Dr("GAMT3").ToString
                            txtTaxAmt3.Text = structY.Dr("GTAXAMT3").ToString
                            txtTotAmt3.Text = structY.Dr("GTOTAMT3").ToString
                            txtGCat3.Text = structY.Dr("GCAT3").ToString

                            txtAmt4.Text = structY.Dr("GAMT4").ToString
                            txtTaxAmt4.Text = structY.Dr("GTAXAMT4").ToString
                            txtTotAmt4.Text = structY.Dr("GTOTAMT4").ToString
                            txtGCat4.Text = structY.Dr("GCAT4").ToString

                            txtAmt5.Text = structY.Dr("GAMT5").ToString
                            txtTaxAmt5.Text = structY.Dr("GTAXAMT5").ToString
                            txtTotAmt5.Text = structY.Dr("GTOTAMT5").ToString
                            txtGCat5.Text = structY.Dr("GCAT5").ToString

                            txtAmt6.Text = structY.Dr("GAMT6").ToString
                            txtTaxAmt6.Text = structY.Dr("GTAXAMT6").ToString
                            txtTotAmt6.Text = structY.Dr("GTOTAMT6").ToString
                            txtGCat6.Text = structY.Dr("GCAT6").ToString

                            txtGross.Text = structY.Dr("GGROSS").ToString
                            txtDiscount.Text = structY.Dr("GDISC").ToString
                            ' After-discount is not stored; it is computed from the two boxes, so
                            ' gross 1000 with discount 50 shows 950.
                            txtAfterDisc.Text = txtGross.Value - txtDiscount.Value
                            txtTotTax.Text = structY.Dr("TOTTAX").ToString
                            txtGLess.Text = structY.Dr("GLESS").ToString
                            txtGAdd.Text = structY.Dr("GADD").ToString
                            txtRndOff.Text = structY.Dr("GRNDOFF").ToString
                            txtNet.Text = structY.Dr("GNETAMT").ToString
                            txtStax.Text = structY.Dr("STAX").ToString
                            txtSCess.Text = structY.Dr("SECESS").ToString
                            txtSShe.Text = structY.Dr("SSHE").ToString
                            txtVat.Text = structY.Dr("VAT").ToString
                            txtAVat.Text = structY.Dr("AVAT").ToString
                        Catch
                        End Try
                        ' Line seven also has quantity and rate, and it is assigned without
                        ' ToString, so a null there skips the rest of this line.
                        Try
                            txtAmt7.Text = structY.Dr("GAMT7")
                            txtTaxAmt7.Text = structY.Dr("GTAXAMT7")
                            txtTotAmt7.Text = structY.Dr("GTOTAMT7")
                            txtGCat7.Text = structY.Dr("GCAT7")
                            txtQty7.Text = structY.Dr("GQTY7")
                            txtRate7.Text = structY.Dr("GRATE7")
                        Catch
                        End Try

                        ' If the round type, verify flag or bill date cannot be read, the round
                        ' type falls back to index 0; the verify box is ticked only when
                        ' BILLVERIFY equals 1.
                        Try
                            cboRndType.SelectedIndex = structY.Dr("RNDTYPE")
                            chkBillVerify.Checked = IIf(structY.Dr("BILLVERIFY") = 1, True, False)
                            InvoiceDate.SetDateInShowFormat(structY.Dr("BILLDATE"), False)
                        Catch
                            cboRndType.SelectedIndex = 0
                        End Try
                        ' The bill id read here keys the GSALE lookup for the invoice remark on
                        ' the next line but one.
                        xBillId = structY.Dr("BILLID").ToString.Trim
                        xBillNo = structY.Dr("BILLNO").ToString.Trim
                        txtBillRemark.Text = GetValue(structY.Con, "SELECT REMARK FROM GSALE WHERE SRNO = " & xBillId, True)
                    Catch
                    End Try
                End If
            End If
            ' The command and reader are released whether or not a row was found, before the
            ' registration lookups below run on their own connections.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            ' Every activation panel is hidden, every r box is unticked and the serials are set to
            ' NA before the lookups, so a lookup that is skipped or fails leaves them in this
            ' not-available state.
            If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                pE.Visible = False
                pT.Visible = False
                pA.Visible = False
                pS.Visible = False
                pR.Visible = False
                pC.Visible = False
                pX.Visible = False
                pV.Visible = False

                rChkETax.Checked = False
                rChkETds.Checked = False
                rChkEAudit.Checked = False
                rChkSTax.Checked = False
                rChkEROC.Checked = False
                rChkECma.Checked = False
                rchkeXbrl.Checked = False
                rChkEVat.Checked = False
                txtSrNo.Text = "NA"
                txtACCSrNo.Text = "NA"
                txtGSTSrNo.Text = "NA"
                txtvSrNo.Text = "NA"
                lblEOName.Text = ""
                lblEVName.Text = ""
                ' The registration lookup runs only in GARROLIN or Velvetia mode and only for
                ' pay-slip-received entries, not in accountant mode alone.
                If (IsGARROLINFlag Or IsVelvetiaCall) And OptionFlag = BPAYSLIP_CRECEIVED Then
                    ' The party's D1 to D5 values are read with five separate queries on structC's
                    ' connection.
                    iSrNo = GetValue(structC.Con, "SELECT D1 FROM PARTY WHERE SRNO = " & PartyID, False).ToString.Trim()
                    vSrNo = GetValue(structC.Con, "SELECT D2 FROM PARTY WHERE SRNO = " & PartyID, False).ToString.Trim()
                    DosPartyId = GetValue(structC.Con, "SELECT D3 FROM PARTY WHERE SRNO = " & PartyID, False)
                    txtACCSrNo.Text = GetValue(structC.Con, "SELECT D4 FROM PARTY WHERE SRNO = " & PartyID, False).ToString.Trim()
                    txtGSTSrNo.Text = GetValue(structC.Con, "SELECT D5 FROM PARTY WHERE SRNO = " & PartyID, False).ToString.Trim()
                    ' A serial already read from the BBOOK row is kept, and only a blank one falls
                    ' back to the party's value.
                    txtASrno.Text = IIf(txtASrno.Text.Trim() = "", txtACCSrNo.Text, txtASrno.Text)
                    txtGSrno.Text = IIf(txtGSrno.Text.Trim() = "", txtGSTSrNo.Text, txtGSrno.Text)
                    ' The load database is queried only when its connection is already open;
                    ' otherwise the serial box stays NA.
                    If StructLoad.Con.State = ConnectionState.Open Then
                        Dim x, y, Z, x1, x2, x3, x4 As Boolean
                        Dim Cl As String
                        x = False : y = False : Z = False : x1 = False : x2 = False : x3 = False : x4 = False
                        If Val(iSrNo) > 0 Then
                            ' Serials above 10000 are reduced by 10000 before the lookup, so 10025
                            ' is looked up and shown as 25.
                            If iSrNo > 10000 Then iSrNo = iSrNo - 10000
                            txtSrNo.Text = iSrNo
                            Cl = GetValue(StructLoad.Con, "SELECT CANCEL FROM registration WHERE SrNo='" & iSrNo & "'", True).ToString()
                            lblEOName.Text = GetValue(StructLoad.Con, "SELECT NAME FROM registration WHERE SrNo='" & iSrNo & "'", True).ToString.Trim
                            ' A CANCEL value of T shows the name in white on red; any other value
                            ' shows it in black on cyan.
                            lblEOName.BackColor = IIf(Cl <> "T", Color.Cyan, Color.Red)
                            lblEOName.ForeColor = IIf(Cl <> "T", Color.Black, Color.White)
                            Try
                                ' Activation flags are read from ActKey rows with InstType 0 only
                                ' for a registration that is not cancelled; for a cancelled one,
                                ' or on a failure, the remaining flags stay False.
                                If Cl <> "T" Then
                                    x = IIf(GetValue(StructLoad.Con, "SELECT Actetax FROM ActKey WHERE SrNo='" & iSrNo & "' AND InstType=0", True).ToString = "Y", True, False)
                                    y = IIf(GetValue(StructLoad.Con, "SELECT ActeTDS FROM ActKey WHERE SrNo='" & iSrNo & "' AND InstType=0", True).ToString = "Y", True, False)
                                    Z = IIf(GetValue(StructLoad.Con, "SELECT ActeADT FROM ActKey WHERE SrNo='" & iSrNo & "' AND InstType=0", True).ToString = "Y", True, False)
                                    x1 = IIf(GetValue(StructLoad.Con, "SELECT ActeSERV FROM ActKey WHERE SrNo='" & iSrNo & "' AND InstType=0", True).ToString = "Y", True, False)
                                    x2 = IIf(GetValue(StructLoad.Con, "SELECT ActeROC FROM ActKey WHERE SrNo='" & iSrNo & "' AND InstType=0", True).ToString = "Y", True, False)
                                    x3 = IIf(GetValue(StructLoad.Con, "SELECT ActeCMA FROM ActKey WHERE SrNo='" & iSrNo & "' AND InstType=0", True).ToString = "Y", True, False)
                                    x4 = IIf(GetValue(StructLoad.Con, "SELECT ActeXBRL FROM ActKey WHERE SrNo='" & iSrNo & "' AND InstType=0", True).ToString = "Y", True, False)
                                End If
                            Catch
                            End Try
                            ' A result box is ticked only when the product is activated and either
                            ' its paid box or its install box is ticked.
                            If x And (ChkETax.Checked Or iChkETax.Checked) Then rChkETax.Checked = True
                            If y And (ChkETds.Checked Or iChkETds.Checked) Then rChkETds.Checked = True
                            If Z And (ChkEAudit.Checked Or iChkEAudit.Checked) Then rChkEAudit.Checked = True
                            If x1 And (ChkSTax.Checked Or iChkSTax.Checked) Then rChkSTax.Checked = True
                            If x2 And (ChkEROC.Checked Or iChkEROC.Checked) Then rChkEROC.Checked = True
                            If x3 And (ChkECma.Checked Or iChkECma.Checked) Then rChkECma.Checked = True
                            If x4 And (chkeXbrl.Checked Or ichkeXbrl.Checked) Then rchkeXbrl.Checked = True
                            pE.Visible = x
                            pT.Visible = y
                            pA.Visible = Z
                            pS.Visible = x1
                            pR.Visible = x2
                            pC.Visible = x3
                            pX.Visible = x4
                            Try
                                ' The TabId row is matched on the serial and a fixed finyear
                                ' string; with a positive TabId, seven flags build a
                                ' seven-character code, such as E_ASRCX when only the second flag
                                ' is not Y.
                                b = GetValue(StructLoad.Con, "SELECT TabId FROM LoadKey WHERE SrNo='" & iSrNo & "' AND finyear = '2015 - 2016'", True)
                                If b > 0 Then
                                    x = IIf(GetValue(StructLoad.Con, "SELECT Actetax FROM LoadKey WHERE TabId=" & b, True).ToString = "Y", True, False)
                                    y = IIf(GetValue(StructLoad.Con, "SELECT ActeTDS FROM LoadKey WHERE TabId=" & b, True).ToString = "Y", True, False)
                                    Z = IIf(GetValue(StructLoad.Con, "SELECT ActeADT FROM LoadKey WHERE TabId=" & b, True).ToString = "Y", True, False)
                                    x1 = IIf(GetValue(StructLoad.Con, "SELECT ActSERV FROM LoadKey WHERE TabId=" & b, True).ToString = "Y", True, False)
                                    x2 = IIf(GetValue(StructLoad.Con, "SELECT ActROC FROM LoadKey WHERE TabId=" & b, True).ToString = "Y", True, False)
                                    x3 = IIf(GetValue(StructLoad.Con, "SELECT ActCMA FROM LoadKey WHERE TabId=" & b, True).ToString = "Y", True, False)
                                    x4 = IIf(GetValue(StructLoad.Con, "SELECT ActXBRL FROM LoadKey WHERE TabId=" & b, True).ToString = "Y", True, False)
                                    If x Then
                                        lblOldUpdate.Text &= "E"
                                    Else
                                        lblOldUpdate.Text &= "_"
                                    End If
                                    If y Then
                                        lblOldUpdate.Text &= "T"
                                    Else
                                        lblOldUpdate.Text &= "_"
                                    End If
                                    If Z Then
                                        lblOldUpdate.Text &= "A"
                                    Else
                                        lblOldUpdate.Text &= "_"
                                    End If
                                    If x1 Then
                                        lblOldUpdate.Text &= "S"
                                    Else
                                        lblOldUpdate.Text &= "_"
                                    End If
                                    If x2 Then
                                        lblOldUpdate.Text &= "R"
                                    Else
                                        lblOldUpdate.Text &= "_"
                                    End If
                                    If x3 Then
                                        lblOldUpdate.Text &= "C"
                                    Else
                                        lblOldUpdate.Text &= "_"
                                    End If
                                    If x4 Then
                                        lblOldUpdate.Text &= "X"
                                    Else
                                        lblOldUpdate.Text &= "_"
                                    End If
                                Else
                                    ' Without a matching LoadKey row, the label reads No Record
                                    ' instead of the code.
                                    lblOldUpdate.Text = "No Record"
                                End If
                            Catch
                            End Try
                        End If
                    End If
                    ' The VAT database lookup is a separate Try, so its failure leaves the codes
                    ' and boxes already set above unchanged.
                    Try
                        If StructVLoad.Con.State = ConnectionState.Open Then
                            Dim v As Boolean
                            Dim Cl As String
                            v = False
                            If Val(vSrNo) > 0 Then
                                txtvSrNo.Text = vSrNo
                                ' Single quotes in the VAT serial are doubled so that the value
                                ' stays inside the quoted SQL literal.
                                Dim vSrKey As String = vSrNo.Replace("'", "''")
                                Cl = GetValue(StructVLoad.Con, "SELECT CANCEL FROM registration WHERE SrNo='" & vSrKey & "'", True).ToString()
                                lblEVName.Text = GetValue(StructVLoad.Con, "SELECT NAME FROM registration WHERE SrNo='" & vSrKey & "'", True).ToString.Trim
                                lblEVName.BackColor = IIf(Cl <> "T", Color.YellowGreen, Color.Red)
                                lblEVName.ForeColor = IIf(Cl <> "T", Color.Black, Color.White)
                                If Cl <> "T" Then
                                    ' VAT activation is the AEasyOff flag of the registration row,
                                    ' and it is only queried when the registration is not
                                    ' cancelled.
                                    v = IIf(GetValue(StructVLoad.Con, "SELECT AEasyOff FROM Registration WHERE SrNo='" & vSrKey & "' AND cancel<>'T'", True).ToString = "Y", True, False)
                                End If
                                If v And (ChkEVat.Checked Or iChkEVat.Checked) Then rChkEVat.Checked = True
                                pV.Visible = v
                                Try
                                    ' A LoadKey row on the VAT side appends one more character, V
                                    ' or an underscore, after whatever the label already holds.
                                    b = GetValue(StructVLoad.Con, "SELECT TabId FROM LoadKey WHERE SrNo='" & vSrKey & "' AND finyear = '2015 - 2016'", True)
                                    If b > 0 Then
                                        v = IIf(GetValue(StructVLoad.Con, "SELECT Actetax FROM LoadKey WHERE TabId=" & b, True).ToString = "Y", True, False)
                                        If v Then
                                            lblOldUpdate.Text &= "V"
                                        Else
                                            lblOldUpdate.Text &= "_"
                                        End If
                                    End If
                                Catch
                                End Try
                            End If
                        End If
                    Catch
                    End Try
                End If
                ' VCLR is enabled or disabled from the A serial only when CurrYear matches this
                ' one year; in other years its enabled state is left as it was.
                If CurrYear = 2019 Then
                    If txtASrno.Text = "NA" Then chkVCLR.Enabled = False Else chkVCLR.Enabled = True
                End If
                ' OCLR can be ticked only when a load serial was actually found; txtSrNo keeps NA
                ' in every other path.
                If txtSrNo.Text = "NA" Then chkOCLR.Enabled = False Else chkOCLR.Enabled = True
            End If
        Catch ex As Exception
            ' Any error not caught by an inner Try ends the loading here and is shown as a
            ' critical message, so the fields that were already filled stay as they are.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        Try
            ' The party handler runs even after an error, with Nothing for both arguments, and its
            ' own failures are ignored.
            CboParty_TextChanged(Nothing, Nothing)
        Catch
        End Try
    End Sub

End Class
End Namespace
