' Loads one saved voucher row into the form's controls. ShowRecord takes the SRNO of the grid's
' current row and reads the matching row from the table named by PSTbName, using the shared
' Structy command and reader. It copies the columns into text boxes, combo boxes, check boxes and
' help-lookup controls, with separate branches for debit/credit notes, courier, logistics and
' job-work modes. Most column groups sit in their own empty Try/Catch, so a failing column leaves
' those controls as they were and the load carries on. After the reader is disposed, FillGoodsGrid
' runs while ShowRecordFlag is still set, and the round-off type and amount are then copied into
' their final controls.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule

Namespace ValriLio
    Partial Public Class GPurcSale
        Inherits System.Windows.Forms.Form

        'revised
        Private Sub ShowRecord()
            ' The outer Try covers the grid read and the main query; any exception not caught by
            ' an inner block shows a message box and disposes the shared command and reader, and
            ' execution then continues to FillGoodsGrid below.
            Try
                ' If the grid has no current row, CurrentRow is Nothing and the outer Catch
                ' reports the error. PSTabID is assigned again from the row that is read.
                PSTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                ' The SRNO is appended straight into the SQL text, so PSTabID must hold a numeric
                ' key, and Structy.Con must already be open for ExecuteReader to succeed.
                Structy.Cmd = New OleDbCommand("SELECT * FROM " & PSTbName & " WHERE SRNO = " & PSTabID, Structy.Con)
                Structy.Dr = Structy.Cmd.ExecuteReader()
                ' The Boolean returned by Read is not checked; HasRows decides whether anything is
                ' loaded. When no row matches, every control keeps its previous value and
                ' ShowRecordFlag stays unset.
                Structy.Dr.Read()
                If Structy.Dr.HasRows = True Then
                    ' Set only when a row exists, and cleared only at the very end of the method,
                    ' after FillGoodsGrid.
                    ShowRecordFlag = True
                    PSTabID = Structy.Dr("SRNO")
                    ' These assignments have no inner Try, so an exception here skips the rest of
                    ' the load and goes to the outer Catch.
                    TradAccId = Structy.Dr("TRADACC")

                    PartyID = Structy.Dr("PARTY")
                    AgentID = Structy.Dr("AGENT")
                    Try
                        ' On a failed date conversion DtDATE keeps its earlier text.
                        DtDATE.Text = SetDateInShowFormat(Structy.Dr("DATE"))
                    Catch
                    End Try

                    ' Like PARTYNM, PSTATE, GOODSYN, GSTRATE, CLINK and the later RNDOFF, this
                    ' read is unguarded, so a failure here aborts every control after it.
                    TxtBILL.Text = Structy.Dr("BILL")
                    'added on 27/04/2023
                    Try
                        ' ToString turns a DBNull into an empty string, so a NULL shows as a blank
                        ' box instead of throwing.
                        txtFinalBillNo.Text = Structy.Dr("PREBILLPOST").ToString.Trim 'PREBILLPOST COLUMN IN OTHERS USED AS TEMP STORAGE FOR FINAL BILL
                    Catch
                    End Try

                    ' Debit and credit notes fill the financial year, the referenced invoice kind
                    ' and the reference-invoice fields. Every other option only sets CboInvType
                    ' from INVCTYPE.
                    If OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE Then
                        Try
                            ' An IYEAR of 0 counts as not set, and CurrYear is shown instead.
                            If Structy.Dr("IYEAR") = 0 Then
                                CboFYr.Text = CurrYear
                            Else
                                CboFYr.Text = Structy.Dr("IYEAR")
                            End If
                        Catch
                        End Try
                        ' Only a value of "P", "S" or "E" checks its radio button; any other value
                        ' leaves all three unchecked. The change handler is then called directly
                        ' with Nothing arguments, so its code runs for this state before
                        ' TxtInvHelp is filled.
                        RdPurcInv.Checked = IIf(Structy.Dr("INVCTYPESTR") = "P", True, False)
                        RdSaleInv.Checked = IIf(Structy.Dr("INVCTYPESTR") = "S", True, False)
                        RdExpenditure.Checked = IIf(Structy.Dr("INVCTYPESTR") = "E", True, False)
                        RdPurcInv_CheckedChanged(Nothing, Nothing)
                        ' When the lookup fills HelpValues, the text is rebuilt from its first
                        ' five entries joined by commas, with entry 1 shown as a date.
                        TxtInvHelp.SetHelpValue(Structy.Dr("INVCTYPE"))
                        If Not IsNothing(TxtInvHelp.HelpValues) Then
                            TxtInvHelp.Text = TxtInvHelp.HelpValues(0) & "," & SetDateInShowFormat(TxtInvHelp.HelpValues(1)) & "," & TxtInvHelp.HelpValues(2) & "," & TxtInvHelp.HelpValues(3) & "," & TxtInvHelp.HelpValues(4)
                        End If
                        Try
                            ' The comparison is on text, so only a stored value whose string form
                            ' is "1" checks the box.
                            chkDBManual.Checked = IIf(Structy.Dr("DCMANUAL").ToString = "1", True, False) ' added on 20230119
                        Catch
                        End Try
                        Try
                            ' chkDBManual was just set from DCMANUAL, so that order matters here.
                            ' IINVCTYPE is stored 1-based and shifted to a 0-based index: a stored
                            ' 2 selects item 1.
                            If A5Format Or chkDBManual.Checked Then
                                DtRefI.SetDateInShowFormat(Structy.Dr("IDATE"), False)
                                TxtRefINo.Text = Structy.Dr("IBILL")
                                CboRefInvType.SelectedIndex = Structy.Dr("IINVCTYPE") - 1
                                CboRefExFormat.Text = Structy.Dr("IEXFORMAT")
                                TxtRefIAmt.Text = Structy.Dr("IAMOUNT")
                            End If
                        Catch
                        End Try
                    Else
                        Try
                            ' INVCTYPE is 1-based: 1 selects index 0, and 0 gives -1, which clears
                            ' the selection.
                            CboInvType.SelectedIndex = Structy.Dr("INVCTYPE") - 1
                        Catch
                        End Try
                    End If
                    Try
                        TxtTradAcNm.SetHelpValue(Structy.Dr("TRADACC"))
                    Catch
                    End Try
                    TxtPartyNm.Text = Structy.Dr("PARTYNM").ToString.Trim
                    Try
                        ' An AGENT of 0 or less means no agent, so the name is blanked instead of
                        ' looked up.
                        If Structy.Dr("AGENT") > 0 Then
                            TxtAgentNm.SetHelpValue(Structy.Dr("AGENT"))
                        Else
                            TxtAgentNm.Text = ""
                        End If
                    Catch
                    End Try
                    Try
                        ' BTYPE is used directly as a 0-based index, while CATEGORY is stored
                        ' 1-based. One Try covers the whole group, so a bad BTYPE also leaves
                        ' category, operator, export number and dates untouched.
                        CboBTYPE.SelectedIndex = Structy.Dr("BTYPE")
                        CboCategory.SelectedIndex = Structy.Dr("CATEGORY") - 1
                        TxteOpName.SetHelpValue(Structy.Dr("OPID"))
                        TxtOthInvc.Text = Structy.Dr("OINVCTYPE")
                        TxtExpNo.Text = Structy.Dr("EXNO").ToString
                        DtExp.Text = SetDateInShowFormat(Structy.Dr("EXDATE").ToString)
                        ' For INVCTYPE 3 or 4 the format is picked by index: "WOPAY" selects item
                        ' 1 and anything else item 0. For other types the stored text is shown as
                        ' is.
                        If Structy.Dr("INVCTYPE") = 3 Or Structy.Dr("INVCTYPE") = 4 Then 'added on 20110822
                            CboExpFormat.SelectedIndex = IIf(Structy.Dr("EXFORMAT").ToString = "WOPAY", 1, 0)
                        Else
                            CboExpFormat.Text = Structy.Dr("EXFORMAT").ToString
                        End If
                    Catch
                    End Try
                    Try
                        ' A failure at any column, for example CGST, leaves that box and every
                        ' later box in this group unchanged.
                        TxtDISCV.Text = Structy.Dr("GROSSAMT")
                        TxtDISCA.Text = Structy.Dr("DISCAMT")
                        TxtAmtAftDisc.Text = Structy.Dr("AMTAFTDISC")
                        TxtCGST.Text = Structy.Dr("CGST")
                        TxtSGST.Text = Structy.Dr("SGST")
                        TxtIGST.Text = Structy.Dr("IGST")
                        TxtRCESS.Text = Structy.Dr("CESS") 'VSCESS
                        TxtRNDOFF.Text = Structy.Dr("RNDOFF")
                        TxtAMOUNT.Text = Structy.Dr("AMOUNT")
                        TxtREMARK1.Text = Structy.Dr("REMARK")
                    Catch
                    End Try
                    ' The three modes share columns. Courier mode reads CHNO and CHDATE as from/to
                    ' dates, logistics mode reuses order, challan and transport columns for
                    ' shipment fields, and the default fills order, challan, terms, due and supply
                    ' data. CourierFlag is tested first, so it wins if both flags are set.
                    If CourierFlag Then
                        Try
                            DtCFrom.SetDateInShowFormat(Structy.Dr("CHNO"), False)
                            DtCTo.SetDateInShowFormat(Structy.Dr("CHDATE"), False)
                        Catch
                        End Try

                    ElseIf Logisticflag Then     'added on 03082022
                        Try
                            TxtShipRefNo.Text = Structy.Dr("EXNO").ToString 'Ref No.
                            TxtWeight.Text = Structy.Dr("ORDDT")
                            TxtMawbNo.Text = Structy.Dr("ORDNO") 'MAWBNO
                            TxtHawbNo.Text = Structy.Dr("CHNO") 'HAWNO
                            TxtPortDest.Text = Structy.Dr("CHDATE") 'PORT OF ARRIVAL
                            TxtPortLoad.Text = Structy.Dr("DtSupply") 'PORT OF LOADING
                            TxtShipMode.Text = Structy.Dr("Transmod") 'Shiping Mode
                            TxtShipTerms.Text = Structy.Dr("VehicleNo") 'Shipping Terms
                            TxtPieces.Text = Structy.Dr("NPACK")    'No Of Pieces
                            txtSConsNm.Text = Structy.Dr("SPARTYNM") 'ADDED ON 20220921

                        Catch
                        End Try
                        ' Kept in a separate Try so these two boxes still load when a shipment
                        ' column above fails.
                        Try
                            TxtLNewText.Text = Structy.Dr("MODEL").ToString.Trim 'NATURE OF GOODS
                            TxtLNewText1.Text = Structy.Dr("COLOR").ToString.Trim 'AIRLINE
                        Catch
                        End Try
                    Else
                        Try
                            TxtORDNO.Text = Structy.Dr("ORDNO")
                            DtORDDT.Text = SetDateInShowFormat(Structy.Dr("ORDDT"))
                            TxtCHNO.Text = Structy.Dr("CHNO")
                            DtCHDATE.Text = SetDateInShowFormat(Structy.Dr("CHDATE"))
                            TxtNDays.Text = Structy.Dr("TermsDays")
                            DtDue.Text = SetDateInShowFormat(Structy.Dr("DUE"))
                            TxtTransMod.Text = Structy.Dr("Transmod")
                            TxtVehicleNo.Text = Structy.Dr("VehicleNo")
                            DtSupply.Text = SetDateInShowFormat(Structy.Dr("DtSupply"))
                        Catch
                        End Try
                    End If
                    '   added on 20081208
                    Try
                        ' Only "Y" checks the shipping-address box. The address fields load
                        ' whatever the flag holds.
                        ChkShipAddr.Checked = IIf(Structy.Dr("SHIPDET").ToString = "Y", True, False)
                        TxtSPartyNm.SetHelpValue(Structy.Dr("SPARTY"))
                        txtSbuildno.Text = Structy.Dr("SBUILDNO").ToString() 'buildno
                        TxtSADD1.Text = Structy.Dr("SBUILDNM").ToString()
                        TxtSADD2.Text = Structy.Dr("SROAD").ToString() 'ADDED ON 20220802
                        TxtSAREA.Text = Structy.Dr("SAREA").ToString
                        cboScity.Text = Structy.Dr("SCITY").ToString
                        TxtSPIN.Text = Structy.Dr("SPIN").ToString()
                        CboSState.Text = Structy.Dr("SSTATE").ToString()
                        TxtSGSTIN.Text = Structy.Dr("SGSTNO").ToString.Trim
                    Catch
                    End Try
                    'end of addition
                    cboPplace.Text = Structy.Dr("PSTATE").ToString
                    ' GOODSYN is used directly as a 0-based index.
                    CboGoodsYN.SelectedIndex = Structy.Dr("GOODSYN") ' added on 20170621
                    TxtGSTRate1.Text = Structy.Dr("GSTRATE")
                    '-------- up to here changed on 16052017
                    ' payment mode
                    Try
                        TxtERefNo.Text = Structy.Dr("EREFNO") 'payment mode
                        DtERDate.Text = SetDateInShowFormat(Structy.Dr("ERDATE")) 'payment mode
                    Catch
                    End Try
                    Try
                        ' Val of an empty or NULL value gives 0. RndType is applied to cboRndType
                        ' only at the end of the method. If this read fails, RndType keeps its
                        ' previous value.
                        RndType = Val(Structy.Dr("RNDTYPE").ToString)
                    Catch
                    End Try
                    ChkPCash.Checked = IIf(Structy.Dr("CLINK") > 0, True, False)
                    Try
                        ' A failure in TRATE or TAMT also skips the section combo, while a bad
                        ' TDSSECT skips only the section.
                        TxtTDSRt.Text = Structy.Dr("TRATE")
                        TxtTDS.Text = Structy.Dr("TAMT")
                        Try
                            CboTDSSect.Text = Structy.Dr("TDSSECT").ToString.Trim 'TDS SECTION
                        Catch
                        End Try
                    Catch
                    End Try
                    Try
                        ' Only an OCTDS of 1 checks the box.
                        chkTDSApl.Checked = IIf(Structy.Dr("OCTDS") = 1, True, False)
                    Catch
                    End Try
                    Try
                        ' TCS fields are read only when CurrYear is 2020 or later; in earlier
                        ' years they keep their current values. NREMARK is read in every case.
                        If CurrYear >= 2020 Then  'changed on 20200422
                            txtTCSRt.Text = Structy.Dr("TCSRATE").ToString
                            txtTCS.Text = Structy.Dr("TCSAMT").ToString
                            TxtTCSAc.SetHelpValue(Structy.Dr("TCSAC"))
                            CboTCSSect.Text = Structy.Dr("TCSSECT").ToString.Trim 'TCS SECTION
                        End If
                        txtRemarkN.Text = Structy.Dr("NREMARK").ToString.Trim
                    Catch
                    End Try
                    Try
                        ' If RDNTDS is unreadable or outside the combo's range, the Catch falls
                        ' back to index 0.
                        cboRoundTDS.SelectedIndex = Structy.Dr("RDNTDS") ' added on 16072019
                    Catch
                        cboRoundTDS.SelectedIndex = 0
                    End Try
                    Try
                        ' Only "Y" checks the box.
                        ChkChSame.Checked = IIf(Structy.Dr("CHSAME") = "Y", True, False)
                    Catch
                    End Try
                    Try
                        TxtCParty.Text = Structy.Dr("CPARTYNM").ToString
                        TxtCGSTNo.Text = Structy.Dr("CGSTNO").ToString
                    Catch
                    End Try

                    Try
                        ' NPACK is read here for every mode, even though logistics mode already
                        ' used it for the pieces count.
                        txtNPack.Text = Structy.Dr("NPACK") 'ADDED ON 20210610
                    Catch
                    End Try

                    'UP TO HERE DT 27DEC2008
                    Try
                        ' The supplier reference and its date share one Try, so a failing
                        ' reference also skips the date.
                        TxtSupRef.Text = Structy.Dr("SREFNO")
                        DtSupp.Text = SetDateInShowFormat(Structy.Dr("SRDATE"))
                    Catch
                    End Try
                    Try
                        TxtAL1.SetHelpValue(Structy.Dr("AL1"))
                        TxtAL2.SetHelpValue(Structy.Dr("AL2"))
                        TxtAL3.SetHelpValue(Structy.Dr("AL3"))
                        TxtAL4.SetHelpValue(Structy.Dr("AL4"))
                        TxtAL5.SetHelpValue(Structy.Dr("AL5"))
                        TxtALGSTRt1.Text = Structy.Dr("ALGRT1")
                        TxtALGSTRt2.Text = Structy.Dr("ALGRT2")
                        TxtALGSTRt3.Text = Structy.Dr("ALGRT3")
                        TxtALGSTRt4.Text = Structy.Dr("ALGRT4")
                        TxtALGSTRt5.Text = Structy.Dr("ALGRT5")
                        TxtALAmt1.Text = Structy.Dr("ALAMT1")
                        TxtALAmt2.Text = Structy.Dr("ALAMT2")
                        TxtALAmt3.Text = Structy.Dr("ALAMT3")
                        TxtALAmt4.Text = Structy.Dr("ALAMT4")
                        TxtALAmt5.Text = Structy.Dr("ALAMT5")
                        ' When the five columns hold numbers, this is their sum: 100 + 50 + 0 + 0
                        ' + 25 gives 175.
                        TxtTotAL.Text = Structy.Dr("ALAMT1") + Structy.Dr("ALAMT2") + Structy.Dr("ALAMT3") + Structy.Dr("ALAMT4") + Structy.Dr("ALAMT5")
                        TxtALigst1.Text = Structy.Dr("ALIGST1")
                        TxtALigst2.Text = Structy.Dr("ALIGST2")
                        TxtALigst3.Text = Structy.Dr("ALIGST3")
                        TxtALigst4.Text = Structy.Dr("ALIGST4")
                        TxtALigst5.Text = Structy.Dr("ALIGST5")
                        TxtALsgst1.Text = Structy.Dr("ALSGST1")
                        TxtALsgst2.Text = Structy.Dr("ALSGST2")
                        TxtALsgst3.Text = Structy.Dr("ALSGST3")
                        TxtALsgst4.Text = Structy.Dr("ALSGST4")
                        TxtALsgst5.Text = Structy.Dr("ALSGST5")
                        TxtALcgst1.Text = Structy.Dr("ALCGST1")
                        TxtALcgst2.Text = Structy.Dr("ALCGST2")
                        TxtALcgst3.Text = Structy.Dr("ALCGST3")
                        TxtALcgst4.Text = Structy.Dr("ALCGST4")
                        TxtALcgst5.Text = Structy.Dr("ALCGST5")
                        'so that we can post value of additional taxes in bsdata
                        txtAddLess.Text = TxtTotAL.Text
                    Catch
                    End Try
                    Try
                        ' DREASON is stored 1-based, so 3 selects index 2. An empty value makes
                        ' the subtraction throw, and the combo stays as it was.
                        CboDReason.SelectedIndex = Val(Structy.Dr("DREASON").ToString - 1)
                    Catch ex As Exception
                    End Try
                    Try
                        ' Looks for a GDELCHAL row linked to this voucher through SLINK, with
                        ' ENTFLAG 1 for purchases and 0 otherwise. A positive SRNO calls
                        ' DisableDelChallan(False); any other result calls it with True.
                        DTabid = GetValue(Structy.Con, "SELECT SRNO FROM GDELCHAL WHERE ENTFLAG=" & IIf(OptionFlag = OPTPURCHASE, "1", "0") & " AND SLINK = " & PSTabID, True)
                        If DTabid > 0 Then
                            DisableDelChallan(False)
                        Else
                            DisableDelChallan(True)
                        End If
                    Catch
                    End Try
                    Try
                        TxtACommRt.Text = Structy.Dr("ACOMMRT") 'ADDED ON 20190107 AGENT COMMISSION
                        TxtAComm.Text = Structy.Dr("ACOMM") 'added 20081209
                    Catch
                    End Try
                    Try
                        ' Each rounding-type column is used directly as a 0-based index; the first
                        ' failure skips the rest.
                        CboALTaxRndType1.SelectedIndex = Structy.Dr("ALRNDTYPE1") 'added 20200108
                        CboALTaxRndType2.SelectedIndex = Structy.Dr("ALRNDTYPE2")
                        CboALTaxRndType3.SelectedIndex = Structy.Dr("ALRNDTYPE3")
                        CboALTaxRndType4.SelectedIndex = Structy.Dr("ALRNDTYPE4")
                        CboALTaxRndType5.SelectedIndex = Structy.Dr("ALRNDTYPE5")
                    Catch ex As Exception

                    End Try
                    Try
                        TxtPortNo.Text = Structy.Dr("PORTNO").ToString.Trim
                    Catch
                    End Try
                    Try
                        ' OldDiscRate and OldDiscAmt keep the loaded discount values. The amount
                        ' box is editable only when the rate is 0: a DISCRT of 5 disables it, and
                        ' a DISCRT of 0 enables it.
                        TxtDiscStr.Text = Structy.Dr("TDISCSTR")
                        TxtDiscAmtI.Text = Structy.Dr("TDISCAMT")
                        OldDiscRate = Structy.Dr("DISCRT")
                        OldDiscAmt = Structy.Dr("TDISCAMT")
                        TxtDiscR.Text = Structy.Dr("DISCRT")
                        TxtDiscAmtI.Enabled = TxtDiscR.Value = 0
                    Catch
                    End Try
                    Try
                        TxtTDSAc.SetHelpValue(Structy.Dr("TDSAC"))
                    Catch
                    End Try
                    Try
                        ' A positive account id is looked up; 0 or less blanks the box.
                        If Structy.Dr("AGCOMMAC") > 0 Then
                            TxtAgCommAc.SetHelpValue(Structy.Dr("AGCOMMAC"))
                        Else
                            TxtAgCommAc.Text = ""
                        End If
                    Catch
                    End Try
                    '======================================changed on 19102010
                    Try
                        ' In job-work mode IYEAR 0 again means CurrYear, and OWTABID follows the
                        ' same rule as the other ids: a positive value is looked up, anything else
                        ' blanks the text.
                        If JobExpFlag = True Then
                            Try
                                If Structy.Dr("IYEAR") = 0 Then
                                    cboJWYr.Text = CurrYear
                                Else
                                    cboJWYr.Text = Structy.Dr("IYEAR")
                                End If

                            Catch
                            End Try
                            CboJWNature.SelectedIndex = Structy.Dr("JWNATURE")
                            TxtJWBill.Text = Structy.Dr("JWCHNO")
                            DtJWBillDt.Text = SetDateInShowFormat(Structy.Dr("JWCHDT"))
                            TxtJWGSTNo.Text = Structy.Dr("JWGSTNO") 'added 20081204
                            CboJWState.Text = Structy.Dr("JWPSTATE") 'added 20081204
                            If Structy.Dr("OWTABID") > 0 Then
                                TxtOWDetail.SetHelpValue(Structy.Dr("OWTABID")) '20081204
                            Else
                                TxtOWDetail.Text = ""
                            End If
                            TxtJWOrgCh.Text = Structy.Dr("OWCHNO").ToString
                            DtJWOrgCh.Text = SetDateInShowFormat(Structy.Dr("OWCHDT"))
                        End If
                    Catch
                    End Try
                    '=========================================================================
                    Try
                        ' The quotation button is hidden for every loaded record, whether or not
                        ' QTABID links a quotation.
                        btnQoutation.Visible = False
                        If Structy.Dr("QTABID") > 0 Then
                            TxtQDetail.SetHelpValue(Structy.Dr("QTABID"))
                        Else
                            TxtQDetail.Text = ""
                        End If
                    Catch
                    End Try
                    Try
                        CboAPRate.Enabled = False 'changed on 22042024
                        ' The combo is disabled on every load. An APRATE of 0 or less shows blank.
                        CboAPRate.Text = IIf(Structy.Dr("APRATE") > 0, Structy.Dr("APRATE"), "")
                    Catch
                    End Try
                    Try
                        ' Reads the same MODEL and COLOR columns that logistics mode puts into
                        ' TxtLNewText and TxtLNewText1.
                        TxtModel.Text = Structy.Dr("MODEL")
                        TxtColor.Text = Structy.Dr("COLOR")
                    Catch
                    End Try
                    Try
                        'Added in ver1.5
                        TxtClrBank1.Text = ""
                        ' The clearing fields are emptied first, so a record without a payment
                        ' link, or with a missing CBOOK/BBOOK row, does not show the previous
                        ' record's details.
                        TxtOBANK.Text = ""
                        cboOcity.Text = ""
                        TxtCHQNO.Text = ""
                        TxtClrAmt1.Text = ""
                        CheckBox1.Checked = IIf(Structy.Dr("BLINK") > 0, True, False)
                        chkRemoveRecord.Checked = False
                        chkRemoveRecord.Visible = False
                        txtclrRem.Text = ""
                        ' A positive BLINK means a linked payment. BCFLAG 2 selects cash and reads
                        ' CBOOK; any other value selects bank and reads BBOOK, which also supplies
                        ' OBANK and OCITY.
                        If Structy.Dr("BLINK") > 0 Then
                            If Val(Structy.Dr("BCFLAG").ToString) = 2 Then 'cash
                                RdNCash.Checked = True
                                Dim CmdX As OleDbCommand
                                Dim DrX As OleDbDataReader
                                CmdX = New OleDbCommand("SELECT * FROM CBOOK WHERE SRNO = " & Structy.Dr("BLINK"), Structy.Con)
                                DrX = CmdX.ExecuteReader()
                                ' Finally disposes the command and closes DrX even when a column
                                ' read fails, before the surrounding Catch hides the error.
                                Try
                                    DrX.Read()
                                    If DrX.HasRows = True Then
                                        TxtClrBank1.SetHelpValue(DrX("BANK"))
                                        TxtCHQNO.Text = DrX("CHQNO")
                                        TxtClrAmt1.Text = DrX("PAMOUNT")
                                        txtclrRem.Text = DrX("REMARK").ToString.Trim 'added on 20190704
                                    End If
                                Finally
                                    CmdX.Dispose()
                                    DrX.Close()
                                End Try
                            Else
                                RdNBank.Checked = True
                                Dim CmdX As OleDbCommand
                                Dim DrX As OleDbDataReader
                                ' BLINK is concatenated as the key, as in the cash branch.
                                CmdX = New OleDbCommand("SELECT * FROM BBOOK WHERE SRNO = " & Structy.Dr("BLINK"), Structy.Con)
                                DrX = CmdX.ExecuteReader()
                                Try
                                    DrX.Read()
                                    If DrX.HasRows = True Then
                                        TxtClrBank1.SetHelpValue(DrX("BANK"))
                                        TxtOBANK.Text = DrX("OBANK")
                                        cboOcity.Text = DrX("OCITY")
                                        TxtCHQNO.Text = DrX("CHQNO")
                                        TxtClrAmt1.Text = DrX("PAMOUNT")
                                        txtclrRem.Text = DrX("REMARK").ToString.Trim 'added on 20190704
                                    End If
                                Finally
                                    CmdX.Dispose()
                                    DrX.Close()
                                End Try
                            End If
                        End If
                    Catch
                    End Try
                    ' This is the value txtROff copies at the end of the method.
                    TxtRNDOFF.Text = Structy.Dr("RNDOFF")
                    Try
                        ' Only "Y" checks the Section 7 box.
                        ChkSec7.Checked = IIf(Structy.Dr("SECT7").ToString = "Y", True, False)
                    Catch
                    End Try
                    Try
                        ' The amount columns are read again after the payment section; the values
                        ' written here are the ones left showing.
                        TxtDISCV.Text = Structy.Dr("GROSSAMT") 'ADDED ON 20220905
                        TxtDISCA.Text = Structy.Dr("DISCAMT")
                        TxtAmtAftDisc.Text = Structy.Dr("AMTAFTDISC")
                        TxtCGST.Text = Structy.Dr("CGST")
                        TxtSGST.Text = Structy.Dr("SGST")
                        TxtIGST.Text = Structy.Dr("IGST")
                        TxtRCESS.Text = Structy.Dr("CESS") 'vscess
                        TxtRNDOFF.Text = Structy.Dr("RNDOFF")
                        TxtAMOUNT.Text = Structy.Dr("AMOUNT")
                        TxtREMARK1.Text = Structy.Dr("REMARK")
                    Catch
                    End Try
                    ' Runs after the party name and the other fields are filled.
                    ViewPartyDetail()
                    Try
                        ' Passes True when IRN is blank or NULL, and False when it holds any text.
                        DisableIfIRN(IIf(Structy.Dr("IRN").ToString.Trim = "", True, False)) 'DISABLE FEW OPTIONS IF IRN IS GENERATED ON 20200426
                    Catch ex As Exception
                    End Try
                End If
                ' Releases the shared command and reader whether or not a row was found.
                DisposeCmd(Structy.Cmd, Structy.Dr, Nothing)
            Catch ex As Exception
                ' Err reflects the exception just caught.
                MsgBox(Err.Description, vbCritical, Err.Source)
                DisposeCmd(Structy.Cmd, Structy.Dr, Nothing)
            End Try
            Try
                ' Runs even when the record was not found or failed to load, and its errors are
                ' hidden. ShowRecordFlag is still True here when a row was found.
                FillGoodsGrid()
            Catch
            End Try
            ' Cleared only after FillGoodsGrid, so that method runs while the flag is set.
            ShowRecordFlag = False

            ' This line is outside any Try, so a RndType outside the combo's range throws here.
            ' RndType may still hold a previous record's value when RNDTYPE was not read.
            cboRndType.SelectedIndex = RndType
            ' Copies whatever TxtRNDOFF ended up holding, including an earlier value if the read
            ' failed.
            txtROff.Text = TxtRNDOFF.Text
        End Sub
    End Class
End Namespace
