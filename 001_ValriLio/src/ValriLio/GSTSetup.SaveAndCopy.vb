' Saves the GST and invoice settings from this form's controls into the open year's database, and
' copies a previous year's GSETUP row into the open year. SaveSwSetup makes sure GSETUP holds a
' row, then writes each group of settings with its own UPDATE statement built from control values.
' It also writes several PARA settings and one text file, and mirrors some of those values into
' SetupArr and shared fields as it goes. CopyPreviousYrGSTSETUP works out the prior year's
' database path and passes it to CopyGSETUP. CopyGSETUP opens that database through StructPrev,
' reads its first GSETUP row and inserts it through structY.Con, then closes StructPrev.
Imports MyGTOOL.Tool
Imports mySWTOOL.Tool

Namespace ValriLio
Partial Public Class GSTSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every setting on the form in one pass. None of the UPDATE statements has a WHERE
    ''' clause, so each one changes every GSETUP row. The Boolean returned is the result of the
    ''' single DBQuery call that saves MAXGSTRT and DEFAL1 to DEFAL5, not a summary of all the
    ''' writes.
    ''' </summary>
    Private Function SaveSwSetup() As Boolean
        ' Because the UPDATEs below have no WHERE clause, an empty GSETUP table would make them
        ' all change nothing. Inserting row SRNO 1 when COUNT returns 0 gives them a row to write
        ' to.
        If GetValue(structY.Con, "Select COUNT(SRNO) FROM GSETUP", True) = 0 Then DBQuery(structY.Con, "INSERT INTO GSETUP (SRNO) VALUES (1)", True, True, "")
        ' Each account combo's Tag is set to the number that Val reads from the SubStr slice of
        ' its text. Val returns 0 when that slice does not start with digits, so an unmatched
        ' entry is stored as account 0. The Tags are concatenated into the query further down.
        CboAcc1.Tag = Val(SubStr(CboAcc1.Text, 80, 0).Trim())
        CboAcc2.Tag = Val(SubStr(CboAcc2.Text, 80, 0).Trim())
        CboAcc3.Tag = Val(SubStr(CboAcc3.Text, 80, 0).Trim())
        CboAcc4.Tag = Val(SubStr(CboAcc4.Text, 80, 0).Trim())
        CboCashSalAc.Tag = Val(SubStr(CboCashSalAc.Text, 80, 0).Trim())
        CboCashAc.Tag = Val(SubStr(CboCashAc.Text, 80, 0).Trim())
        ' Holds the result of the DEFAL update only; it becomes the return value.
        Dim dBool As Boolean
        Dim strQuery As String = ""
        ' The first UPDATE is assembled in pieces across the next lines and sent as a single
        ' statement. Text values are trimmed and have single quotes doubled so they sit inside SQL
        ' string literals. A combo with nothing selected has SelectedIndex -1, and that value is
        ' written as it is.
        strQuery = "UPDATE GSETUP Set [BillPad] = " & TxtBillPad.Value & ",[INVTYPE] = " & CboInvType.SelectedIndex & ","
        strQuery = strQuery & "BPREFIX = '" & txtBillPrefix.Text.Replace("'", "''") & "', BPOSTFIX='" & txtBillPostFix.Text.Replace("'", "''") & "',"
        strQuery = strQuery & "[tc1] = '" & Txttc1.Text.Trim.Replace("'", "''") & "',[tc2] = '" & Txttc2.Text.Trim.Replace("'", "''") & "',[tc3]='" & Txttc3.Text.Trim.Replace("'", "''") & "',"
        strQuery = strQuery & "[tc4] = '" & Txttc4.Text.Trim.Replace("'", "''") & "',[tc5]='" & Txttc5.Text.Trim.Replace("'", "''") & "',"
        strQuery = strQuery & "[tc6] = '" & Txttc6.Text.Trim.Replace("'", "''") & "',[tc7]='" & Txttc7.Text.Trim.Replace("'", "''") & "',"
        strQuery = strQuery & "[BANKNM] = '" & TxtBName.Text.Trim.Replace("'", "''") & "',[ACNO]='" & TxtAcNo.Text.Trim.Replace("'", "''") & "',[ifsc]='" & TxtIFSC.Text.Trim.Replace("'", "''") & "',"
        strQuery = strQuery & "INVIMG = " & CboInvImg.SelectedIndex & ",INVPATH = '" & TxtIPath.Text.Trim.Replace("'", "''") & "',"
        strQuery = strQuery & "[OINVCTYPE] = '" & TxtOthInvc.Text.Replace("'", "''") & "',NLHEAD = " & TxtTLineHeader.Value & ",CIMGPATH = '" & TxtIPath1.Text.Trim.Replace("'", "''") & "',"
        ' Uses the Tags set above, so the Tag assignments must run before this line.
        strQuery += "[PURCHAC] = " & CboAcc1.Tag & ",[SALEAC]=" & CboAcc2.Tag & ",[PURCADJAC] = " & CboAcc3.Tag & ",[SALEADJAC] = " & CboAcc4.Tag
        ' The advance-sale account Tag is filled here, just before the query part that reads it.
        CboAdvAc.Tag = Val(SubStr(CboAdvAc.Text, 80, 0).Trim())
        ' Flags stored as 'Y' or 'N' text are quoted, while the cash-memo flag is stored as an
        ' unquoted 1 or 0.
        strQuery += ",[ADVSALEAC] = " & CboAdvAc.Tag & ",ADJLINES = " & TxtAdjLn.Value & ", IBTYPE = " & CboBTYPE.SelectedIndex & ",ORDFOCUS = '" & IIf(ChkOrdDelFocus.Checked = True, "Y", "N") & "',[CASHSALESAC] = " & CboCashSalAc.Tag & ",[CASHAC] = " & CboCashAc.Tag & ",[CASHAUTO] = " & IIf(chkCashMemo.Checked = True, 1, 0)
        strQuery += ",[PDISCOPT] = " & CboDiscOpt.SelectedIndex & ",[PGREMARK] = " & IIf(chkGRem.Checked = True, 1, 0) & ",PREMARK = " & IIf(chkRem.Checked = True, 1, 0) & ",PBANK= " & IIf(ChkBank.Checked = True, 1, 0)
        ' Sends the combined statement built from the previous lines.
        DBQuery(structY.Con, strQuery, True, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET PRNSTATE = " & IIf(ChkLPrnState.Checked = True, 1, 0) & ",PRNGNO = " & IIf(ChkLPrnGNo.Checked = True, 1, 0), False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET SRATEOPT = " & CboSRateOpt.SelectedIndex & ",CHALLANOPT = " & IIf(RdChwRate.Checked = True, 1, 0) & ",INVDUE = " & IIf(ChkPrintDue.Checked = True, 1, 0) & ",RNDOFF = " & IIf(chkRndOff.Checked = True, 1, 0) & ",TAXINV1 = " & CboTaxInv1.SelectedIndex & ",TAXINV2 = " & CboTaxInv2.SelectedIndex & ",PRNDISC=" & IIf(ChkPrnDisc.Checked = True, 1, 0), False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET ORIGCOPY= '" & IIf(ChkOrg.Checked = True, "Y", "N") & "',DUPLCOPY= '" & IIf(ChkDupl.Checked = True, "Y", "N") & "',TRIPCOPY= '" & IIf(ChkTripl.Checked = True, "Y", "N") & "',EREFNODT= '" & IIf(chkeRefNo.Checked = True, "Y", "N") & "',SLPOST = '" & IIf(chkSPost.Checked = True, "Y", "N") & "',PTERMSTR = '" & txtPTermStr.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET AGENTCOPY= '" & IIf(chkAgentCopy.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET REMSTR = '" & txtRemStr.Text.Trim.Replace("'", "''") & "'", False, True, "")
        ' Each DEFAL column gets the last entry of that box's HelpValues, or 0 when the box text
        ' is blank. For example, blank TxtAL2 writes DEFAL2 = 0 whatever HelpValues holds.
        strQuery = "UPDATE GSETUP SET MAXGSTRT= '" & IIf(chkGSTMax.Checked = True, "Y", "N") & "'"
        If TxtAL1.Text.Trim <> "" Then strQuery = strQuery & ",DEFAL1 = " & TxtAL1.HelpValues(TxtAL1.HelpValues.Length - 1) Else strQuery = strQuery & ",DEFAL1 = 0"
        If TxtAL2.Text.Trim <> "" Then strQuery = strQuery & ",DEFAL2 = " & TxtAL2.HelpValues(TxtAL2.HelpValues.Length - 1) Else strQuery = strQuery & ",DEFAL2 = 0"
        If TxtAL3.Text.Trim <> "" Then strQuery = strQuery & ",DEFAL3 = " & TxtAL3.HelpValues(TxtAL3.HelpValues.Length - 1) Else strQuery = strQuery & ",DEFAL3 = 0"
        If TxtAL4.Text.Trim <> "" Then strQuery = strQuery & ",DEFAL4 = " & TxtAL4.HelpValues(TxtAL4.HelpValues.Length - 1) Else strQuery = strQuery & ",DEFAL4 = 0"
        If TxtAL5.Text.Trim <> "" Then strQuery = strQuery & ",DEFAL5 = " & TxtAL5.HelpValues(TxtAL5.HelpValues.Length - 1) Else strQuery = strQuery & ",DEFAL5 = 0"
        ' This is the only DBQuery result the method keeps, so the caller's True or False reflects
        ' this statement alone.
        dBool = DBQuery(structY.Con, strQuery, False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET TEXTINV= '" & IIf(chkTextInv.Checked = True, "Y", "N") & "',TIQTYSTR= '" & TxtCh1.Text.Trim.Replace("'", "''") & "',TIP1STR= '" & TxtCh2.Text.Trim.Replace("'", "''") & "',TIP2STR= '" & TxtCh3.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET SERQTYRT= '" & IIf(chkGSRate.Checked = True, "Y", "N") & "',GOODSQTYRT= '" & IIf(ChkGGRate.Checked = True, "Y", "N") & "',GOODSLEN = " & TxtMaxGLen.Value, False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET AGNNAME= '" & IIf(ChkPrintAgn.Checked = True, "Y", "N") & "',REMBOLD= '" & IIf(chkRemBold.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET DCSTOCK= '" & IIf(ChkDCStock.Checked = True, "Y", "N") & "',AGNSTR= '" & TxtAgnStr.Text.Trim.Replace("'", "''") & "',TXLBL1= '" & IIf(ChkLbl1.Checked = True, "Y", "N") & "',TXLBL2= '" & IIf(ChkLbl2.Checked = True, "Y", "N") & "',PRODSTR= '" & TxtProdStr.Text.Trim.Replace("'", "''") & "',CONSSTR= '" & TxtConsStr.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET ORDNOSTR= '" & txtOrdNo.Text.Trim.Replace("'", "''") & "',CHALNOSTR= '" & txtChalNo.Text.Trim.Replace("'", "''") & "',TSRNO= '" & IIf(chkTSrNo.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET UDNO= '" & txtUDNo.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET CHSAME = '" & IIf(ChkChSame.Checked = True, "Y", "N") & "',PERQ = '" & IIf(ChkPerQty.Checked = True, "Y", "N") & "',PERQVL = " & TxtPerQty.Value & ",SIZEQ = '" & IIf(ChkSize.Checked = True, "Y", "N") & "',GIMG = '" & IIf(ChkGImage.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET GGROUPREQ= '" & IIf(ChkGGrpReq.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET HALFLINES=" & TxtHalfPgLn.Value, False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET JTXLBL1= '" & IIf(ChkJLbl1.Checked = True, "Y", "N") & "',JTXLBL2= '" & IIf(ChkJLbl2.Checked = True, "Y", "N") & "',JLBL1= '" & TxtJLbl1.Text.Trim.Replace("'", "''") & "',JLBL2= '" & TxtJLbl2.Text.Trim.Replace("'", "''") & "',TAGLINE= '" & txtTAGLine.Text.Trim.Replace("'", "''") & "'", False, True, "")
        ' The combo index is written inside quotes, so the stored value is the index as text, for
        ' example '2'.
        DBQuery(structY.Con, "UPDATE GSETUP SET ROUNDTAX= '" & CboGRndOffVal.SelectedIndex & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET BLANKCHQNO= '" & IIf(ChkChqNoBlank.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET GICODE= '" & IIf(ChkICode.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET PRNRECLINE = '" & IIf(ChkPrnRecLine.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET ACOMMTYPE= " & CboACommType.SelectedIndex & ",TDSTYPE= " & CboTdsType.SelectedIndex & "", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET TCSTR = '" & TxtTCText.Text.Trim.Replace("'", "''") & "',QTCTEXT = '" & TxtQTCStr.Text.Trim.Replace("'", "''") & "',OTCTEXT = '" & TxtOTCStr.Text.Trim.Replace("'", "''") & "'", True, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET CCLUB = '" & IIf(ChkClubChNo.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET PRNGDESC = '" & IIf(ChkPrnGDes.Checked = True, "Y", "N") & "',PRNGDESCGNM = '" & IIf(ChkPrnGDesGnm.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET QCOURIER = '" & IIf(ChkQCourier.Checked = True, "Y", "N") & "',OCOURIER = '" & IIf(ChkOCourier.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET PRNGROUP = '" & IIf(ChkPrnGrpGd.Checked = True, "Y", "N") & "'", False, True, "")
        ' The cash purchase and job expense accounts are converted inline with the same SubStr and
        ' Val steps, without going through a Tag.
        DBQuery(structY.Con, "UPDATE GSETUP SET CASHPURCHAC = " & Val(SubStr(CboCashPurAc.Text, 80, 0).Trim()), False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET PRNUTS = '" & IIf(chkUTFlag.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET VENDORID = '" & txtVendorId.Text.Trim.Replace("'", "''") & "',INTRCODE = '" & txtIntrCode.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET COMPRATE = " & txtCompRt.Value(), False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET RTVALOPT = " & IIf(RdValue.Checked = True, 1, 0), False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET JOBEXPAC = " & Val(SubStr(CboJobExp.Text, 80, 0).Trim()), False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET PURCINVDISC = '" & IIf(ChkPurInvDisc.Checked = True, "Y", "N") & "',SALEINVDISC = '" & IIf(ChkSalInvDisc.Checked = True, "Y", "N") & "',PTDISCSTR = '" & TxtPTDiscStr.Text.Trim.Replace("'", "''") & "',STDISCSTR = '" & TxtSTDiscStr.Text.Trim.Replace("'", "''") & "'", True, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET INVGRIDENT = '" & IIf(ChkInvGrid.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET DUPLCUST = '" & IIf(ChkDupCust.Checked = True, "Y", "N") & "',DUPLSUPP = '" & IIf(ChkDupSup.Checked = True, "Y", "N") & "'", True, True, "")
        ' Builds one text block for goods columns and one for party columns. Each line holds a
        ' box's Value, its T box text and its W box Value, joined by '^'. Lines are separated by
        ' vbNewLine with none after the last. The goods block has seven lines and the party block
        ' eight.
        Dim strHelp As String = ""
        Dim strHelpP As String = ""
        'Helps for Goods
        strHelp = TxtGName.Value() & "^" & TxtGNameT.Text & "^" & TxtGNameW.Value() & vbNewLine
        strHelp &= TxtGIcode.Value() & "^" & TxtGIcodeT.Text & "^" & TxtGIcodeW.Value() & vbNewLine
        strHelp &= TxtGhsn.Value() & "^" & TxtGhsnT.Text & "^" & TxtGhsnW.Value() & vbNewLine
        strHelp &= TxtGgstrt.Value() & "^" & TxtGgstrtT.Text & "^" & TxtGgstrtW.Value() & vbNewLine
        strHelp &= TxtGcessrt.Value() & "^" & TxtGcessrtT.Text & "^" & TxtGcessrtW.Value() & vbNewLine
        strHelp &= TxtGTYPE.Value() & "^" & TxtGTYPET.Text & "^" & TxtGTYPEW.Value() & vbNewLine
        strHelp &= TxtGdetail.Value() & "^" & TxtGdetailT.Text & "^" & TxtGdetailW.Value()
        'Helps for Parties
        strHelpP = TxtPName.Value() & "^" & TxtPNameT.Text & "^" & TxtPNameW.Value() & vbNewLine
        strHelpP &= TxtPType.Value() & "^" & TxtPTypeT.Text & "^" & TxtPTypeW.Value() & vbNewLine
        strHelpP &= TxtPGSTNo.Value() & "^" & TxtPGSTNoT.Text & "^" & TxtPGSTNoW.Value() & vbNewLine
        strHelpP &= TxtPBal.Value() & "^" & TxtPBalT.Text & "^" & TxtPBalW.Value() & vbNewLine
        strHelpP &= TxtPArea.Value() & "^" & TxtPAreaT.Text & "^" & TxtPAreaW.Value() & vbNewLine
        strHelpP &= TxtPCity.Value() & "^" & TxtPCityT.Text & "^" & TxtPCityW.Value() & vbNewLine
        strHelpP &= TxtPState.Value() & "^" & TxtPStateT.Text & "^" & TxtPStateW.Value() & vbNewLine
        strHelpP &= TxtPGSTTYPE.Value() & "^" & TxtPGSTTYPET.Text & "^" & TxtPGSTTYPEW.Value()
        ' Quotes are doubled only here, on the whole block, because the lines above join raw
        ' control text.
        DBQuery(structY.Con, "UPDATE GSETUP SET GDHELPCOL = '" & IIf(ChkGdHelpCol.Checked = True, "Y", "N") & "',PARTYHELPCOL = '" & IIf(ChkPartyHelpCol.Checked = True, "Y", "N") & "',GDHELP = '" & strHelp.Replace("'", "''") & "',PARTYHELP = '" & strHelpP.Replace("'", "''") & "'", True, True, "")
        ' Stays 0 unless the checkbox is ticked and an account is entered. A ticked box with blank
        ' text, or an entered account with the box unticked, both save AGCOMMAC = 0.
        Dim ChkAgNo As Integer = 0
        If ChkAgComm.Checked = True And TxtAgCommAc.Text.Trim <> "" Then ChkAgNo = Val(TxtAgCommAc.HelpValues(TxtAgCommAc.HelpValues.Length - 1))
        DBQuery(structY.Con, "UPDATE GSETUP SET AGCOMMYN = '" & IIf(ChkAgComm.Checked = True, "Y", "N") & "',AGCOMMAC = " & ChkAgNo, False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET GRPINNEWLN = '" & IIf(ChkGrpNminNewLn.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET AUDITFLG = '" & IIf(chkAuditFlag.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET ICMPCHANGE = '" & IIf(chkCompFont.Checked = True, "Y", "N") & "'", False, True, "")
        ' The font columns are written only while the option is ticked. Unticking it leaves the
        ' previously saved font values in place.
        If chkCompFont.Checked = True Then
            ' The style text is always three characters, one position each for bold, italic and
            ' underline, with a space for an unset style. For example, a bold underlined font is
            ' saved as "b u".
            DBQuery(structY.Con, "UPDATE GSETUP SET ICMPFONTS = " & InvFontDialog1.Font.Size & ",ICMPFONTN = '" & InvFontDialog1.Font.Name & "',ICMPFONTST = '" & IIf(InvFontDialog1.Font.Bold = True, "b", " ") + IIf(InvFontDialog1.Font.Italic = True, "i", " ") + IIf(InvFontDialog1.Font.Underline = True, "u", " ") & "'", False, True, "")
        End If
        DBQuery(structY.Con, "UPDATE GSETUP SET AGENCYYN = '" & IIf(chkAgency.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET GARMYN = '" & IIf(chkGarm.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET JOBWYN = '" & IIf(chkJobWork.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET GQ1 = '" & TxtQ1.Text.Trim.Replace("'", "''") & "',GQ2 = '" & TxtQ2.Text.Trim.Replace("'", "''") & "',GQ3 = '" & TxtQ3.Text.Trim.Replace("'", "''") & "',GQ4 = '" & TxtQ4.Text.Trim.Replace("'", "''") & "',GQ5 = '" & TxtQ5.Text.Trim.Replace("'", "''") & "',GQ6 = '" & TxtQ6.Text.Trim.Replace("'", "''") & "',GQ7 = '" & TxtQ7.Text.Trim.Replace("'", "''") & "',GQ8 = '" & TxtQ8.Text.Trim.Replace("'", "''") & "',GQ9 = '" & TxtQ9.Text.Trim.Replace("'", "''") & "',GQ10= '" & TxtQ10.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET GDUETITLE = '" & TxtDueTitle.Text.Trim.Replace("'", "''") & "',GDUEDET = '" & TxtDueDet.Text.Trim.Replace("'", "''") & "',GDUEREM = '" & TxtDueRemark.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET GTEXT1 = '" & TxtGText1.Text.Trim.Replace("'", "''") & "',GTEXT2 = '" & TxtGText2.Text.Trim.Replace("'", "''") & "',GTEXT3 = '" & TxtGText3.Text.Trim.Replace("'", "''") & "',GTEXT4 = '" & TxtGText4.Text.Trim.Replace("'", "''") & "',GTEXT5 = '" & TxtGText5.Text.Trim.Replace("'", "''") & "',GTEXT6 = '" & TxtGText6.Text.Trim.Replace("'", "''") & "',GTEXT7 = '" & TxtGText7.Text.Trim.Replace("'", "''") & "',GTEXT8 = '" & TxtGText8.Text.Trim.Replace("'", "''") & "',GNUMBER1 = '" & TxtGNum1.Text.Trim.Replace("'", "''") & "',GNUMBER2 = '" & TxtGNum2.Text.Trim.Replace("'", "''") & "',GNUMBER3 = '" & TxtGNum3.Text.Trim.Replace("'", "''") & "',GNUMBER4 = '" & TxtGNum4.Text.Trim.Replace("'", "''") & "',GDATE1 = '" & TxtGDate1.Text.Trim.Replace("'", "''") & "',GDATE2= '" & TxtGDate2.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET QTYFORMULA = '" & IIf(ChkQtyFormula.Checked = True, "Y", "N") & "',QTYDEDUCT = '" & IIf(ChkQtyDed.Checked = True, "Y", "N") & "',QDEDTITLE = '" & TxtQDeduct.Text.Trim.Replace("'", "''") & "'", False, True, "")
        CboTourAc.Tag = Val(SubStr(CboTourAc.Text, 80, 0).Trim())
        DBQuery(structY.Con, "UPDATE GSETUP SET TOURAC = " & CboTourAc.Tag, False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET TOURFLG= '" & IIf(chkTOUR.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET ADDROPT = " & CboAddrOPt.SelectedIndex, False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET TRANSP= '" & TxtTransP.Text.Trim.Replace("'", "''") & "',CUSTP= '" & TxtCUSTP.Text.Trim.Replace("'", "''") & "',SUPPP= '" & TxtSUPPP.Text.Trim.Replace("'", "''") & "',BUSSLINE= '" & TxtBussLine.Text.Trim.Replace("'", "''") & "'", True, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET TXLBLTOT1= '" & IIf(ChkLblTot1.Checked = True, "Y", "N") & "',TXLBLTOT2= '" & IIf(ChkLblTot2.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET GLPADADDR= '" & IIf(chkLPadAddress.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET GFIRSTCOL = " & CboGFirstsCol.SelectedIndex, False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET QTYDETAIL = '" & IIf(ChkQtyDet.Checked = True, "Y", "N") & "',LTEXT1= '" & txtLText1.Text.Trim.Replace("'", "''") & "',LTEXT2= '" & txtLText2.Text.Trim.Replace("'", "''") & "',LTEXT3= '" & txtLText3.Text.Trim.Replace("'", "''") & "',LNUM1= '" & TxtLNumber1.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET PRNLOTQTY = '" & IIf(ChkLPrnQty.Checked = True, "Y", "N") & "',PRNLOTQTYCOL = '" & IIf(ChkLPrnQtyCol.Checked = True, "Y", "N") & "',LOTDESC= '" & TxtLDesc1.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET IMULTIPG = '" & IIf(ChkIMULTIPG.Checked = True, "Y", "N") & "',PRNGDESCGNMCH = '" & IIf(ChkPrnGDesGnmCh.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET JWELLARY= '" & IIf(chkJwellary.Checked = True, "Y", "N") & "',TIOTHCHRG = '" & txtJOthChrg.Text.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET PARTYGDS = '" & IIf(ChkPartyGds.Checked = True, "Y", "N") & "',ALLGDS = '" & IIf(ChkViewAllGds.Checked = True, "Y", "N") & "',INVBORDER='" & IIf(chkInvoiceBorder.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET LDATE = '" & TxtLDate.Text.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET LOGISTFLG= " & CboLogistic.SelectedIndex & ",LCTEXT1 = '" & TxtLCText1.Text.Replace("'", "''") & "',LCTEXT2 = '" & TxtLCText2.Text.Replace("'", "''") & "',LCTEXT3 = '" & TxtLCText3.Text.Replace("'", "''") & "',LCTEXT4 = '" & TxtLCText4.Text.Replace("'", "''") & "',LCTEXT5 = '" & TxtLCText5.Text.Replace("'", "''") & "',LCTEXT6 = '" & TxtLCText6.Text.Replace("'", "''") & "',LCTEXT7 = '" & TxtLCText7.Text.Replace("'", "''") & "',LCTEXT8 = '" & TxtLCText8.Text.Replace("'", "''") & "',LCTEXT9 = '" & TxtLCText9.Text.Replace("'", "''") & "',LCNUMB1 = '" & TxtLCNum1.Text.Replace("'", "''") & "',LCDATE1 = '" & TxtLCDate1.Text.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET PRNINVGRP = '" & IIf(chkPrnInvGrp.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET NCASHICLR = '" & IIf(chkCashIClr.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET INVMONTH = '" & IIf(chkInvEntMon.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET LPADORDER='" & IIf(ChkLPadOrder.Checked = True, "Y", "N") & "',LPADQUOT = '" & IIf(ChkLPadQuot.Checked = True, "Y", "N") & "',INVREM = '" & TxtINVREM.Text.Trim.Replace("'", "''") & "',OQFORMAT = " & CboOQFormat.SelectedIndex, False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET LBL2DATE='" & IIf(ChkLbl2date.Checked = True, "Y", "N") & "',BATCHFLG = '" & IIf(ChkMedBatch.Checked = True, "Y", "N") & "'", False, True, "")
        ' A ticked label-number option is saved as "Y" followed by the decimal count, and an
        ' unticked one as "N0". For example, ticked with TxtLbl1Dec = 2 saves LBL1NUM = 'Y2'.
        DBQuery(structY.Con, "UPDATE GSETUP SET CLUBGDNM='" & IIf(ChkGdNmClub.Checked = True, "Y", "N") & "',LBL1NUM = '" & IIf(ChkLbl1Num.Checked = True, ("Y" & TxtLbl1Dec.Value), "N0") & "',LBL2NUM = '" & IIf(ChkLbl2Num.Checked = True, ("Y" & TxtLbl2Dec.Value), "N0") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET SPURCRT='" & IIf(ChkPurcRate.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET GDNOTBLANK='" & IIf(ChkGdNotBlank.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET TICMPOUR = '" & TxtTICmpOur.Text.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET INVCLR='" & IIf(ChkClrInv.Checked = True, "Y", "N") & "',TIDELCHAL = '" & TxtTIDELChal.Text.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET TDSTOT='" & IIf(chkTDSTot.Checked = True, "Y", "N") & "'", False, True, "")
        ' The first checkbox wins. Ticking ChkPrnICd1 saves 1 whether or not ChkPrnICd2 is ticked,
        ' ChkPrnICd2 alone saves 2, and neither saves 0.
        DBQuery(structY.Con, "UPDATE GSETUP SET PRNICODE=" & IIf(ChkPrnICd1.Checked = True, 1, IIf(ChkPrnICd2.Checked = True, 2, 0)), False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET TIVNO = '" & txtTIVNO.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET JOBRTFLG = '" & IIf(chkJobExpRt.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET UPDTRTTOPRT = '" & IIf(ChkUpdtRtPrt.Checked = True, "Y", "N") & "'", False, True, "")
        ' INTERBANK takes the last HelpValues entry of the party box, or 0 when its text is blank.
        If TxtIParty.Text.Trim <> "" Then DBQuery(structY.Con, "UPDATE GSETUP SET INTERBANK = " & TxtIParty.HelpValues(TxtIParty.HelpValues.Length - 1), False, True, "") Else DBQuery(structY.Con, "UPDATE GSETUP SET INTERBANK = 0", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET TIMODEL = '" & TxtTIModel.Text.Replace("'", "''") & "',TICOLOR = '" & TxtTIColor.Text.Replace("'", "''") & "',TIPACKAGES = '" & TxtTIPackages.Text.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET QUOTTITLE= '" & TxtQuotTitle.Text.Trim.Replace("'", "''") & "',PERFTITLE= '" & TxtPerformaTitle.Text.Trim.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET REMFOCUS= '" & IIf(ChkRemFocus.Checked = True, "Y", "N") & "',BRECONDATE= '" & IIf(ChkBRECONDATE.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET HP2COPY='" & IIf(ChkHP2COPY.Checked = True, "Y", "N") & "',TCFORCASH='" & TxtTCForCash.Text.Replace("'", "''") & "',TCFORHP='" & TxtTCForHP.Text.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET PRODMARGIN= '" & IIf(ChkProdMargin.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET JWWORKDET= '" & IIf(ChkJWWorkDet.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET DCSTOCKIN= '" & IIf(ChkDCStockIN.Checked = True, "Y", "N") & "'", False, True, "")
        ' This runs after the TIMODEL and TICOLOR save a few lines up and replaces those values
        ' whenever a logistic option above index 0 is chosen. At index 0 the TxtTIModel and
        ' TxtTIColor texts remain. At index 1 the TxtLCText10 and TxtLCText11 texts are stored
        ' instead.
        If CboLogistic.SelectedIndex > 0 Then DBQuery(structY.Con, "UPDATE GSETUP SET TIMODEL = '" & TxtLCText10.Text.Trim.Replace("'", "''") & "',TICOLOR = '" & TxtLCText11.Text.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET BINDPSGRID='" & IIf(ChkBindPSGrid.Checked = True, "Y", "N") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET TVEHINFO='" & txtTVehInfo.Text.Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET LPADORGONLY= '" & IIf(ChkPrntHdrOrg.Checked = True, "Y", "N") & "'", False, True, "")
        ' From here on, each statement sits in its own Try with an empty Catch. A failing
        ' statement is skipped without notice, and the statements after it still run.
        Try
            DBQuery(structY.Con, "UPDATE GSETUP SET GAMT2DEC='" & IIf(ChkGrid2Dec.Checked, "Y", "N") & "'", False, True, "")
        Catch
        End Try
        Try
            DBQuery(structY.Con, "UPDATE GSETUP SET ASIGNPATH='" & TxtASignPath.Text.Replace("'", "''") & "'", False, True, "")
        Catch
        End Try
        Try
            ' Saves "P", "S", "PS" or an empty string, depending on which of the two invoice
            ' goods-detail options are ticked.
            DBQuery(structY.Con, "UPDATE GSETUP SET GDINVOPT='" & IIf(chkPInvGDet.Checked, "P", "") & IIf(chkSInvGDet.Checked, "S", "") & "'", False, True, "")
        Catch
        End Try
        Try
            ' The shared prefix and postfix fields are updated before the file is written, so they
            ' keep the new values even if the write fails.
            JWChalPrefix = TxtJWChalPrefix.Text.Trim()
            JWChalPostfix = TxtJWChalPostix.Text.Trim()
            ' Writes a plain text line into JWPrepost.mdb in the company folder. The append
            ' argument is False, so the file is replaced on every save. Padr is given widths 50,
            ' 25 and 25 with a space fill, and one space goes between prefix and postfix. At those
            ' widths the line is 101 characters long.
            My.Computer.FileSystem.WriteAllText(COMPPATH & "\JWPrepost.mdb", Padr("JOBWORK CHALLAN : ", 50, " "c) & Padr(JWChalPrefix, 25, " "c) & " " & Padr(JWChalPostfix, 25, " "c), False)
        Catch
        End Try
        Try
            ' The option buttons are checked in order and map to 1, 2 or 4, falling back to 3 when
            ' none of the three is chosen. SetupArr gets the value first, and the same value is
            ' then written to PARA.
            SetupArr(SGDTYPE) = IIf(RdFRw.Checked, 1, IIf(RdFFG.Checked, 2, IIf(RdFWP.Checked, 4, 3)))
            DBQuery(structY.Con, "UPDATE PARA SET GGDTYPE=" & SetupArr(SGDTYPE), False, True, "")
        Catch
        End Try
        Try
            ' Each PARA write below first stores the value in SetupArr, which keeps SetupArr in
            ' step with what is saved. An exception in the database call leaves the new value in
            ' SetupArr.
            SetupArr(SGSUMFLAG) = IIf(chkSGsumFlag.Checked = True, 1, 0)
            DBQuery(structY.Con, "UPDATE PARA SET GSUMFLAG=" & SetupArr(SGSUMFLAG), False, True, "")
        Catch
        End Try
        Try
            SetupArr(SGINVPFXMONTH) = IIf(chkInvMonth.Checked = True, 1, 0)
            SetupArr(SGINVPFXSEPTR) = IIf(chkSeperator.Checked = True, 1, 0)
            DBQuery(structY.Con, "UPDATE PARA SET GMONTHFLAG = " & SetupArr(SGINVPFXMONTH) & ",GSEPFLAG = " & SetupArr(SGINVPFXSEPTR), False, True, "")
        Catch
        End Try
        ' Builds one fixed-layout field from both sets of bank details. The Padr widths are 10,
        ' 10, 10 and 50, then 20 spaces, then 80, 40, 30, 15, 10, 10 and 10, which gives 295
        ' characters at those widths. Anything reading BANKOTHDET depends on these offsets, so the
        ' order and widths must not change. The first account type is not trimmed, unlike the
        ' other parts.
        DBQuery(structY.Con, "UPDATE GSETUP SET BANKOTHDET= '" & (Padr(CboAcType.Text, 10, " "c) & Padr(TxtBSRCd.Text.Trim, 10, " "c) & Padr(TxtMicrCd.Text.Trim, 10, " "c) & Padr(TxtBranchNm.Text.Trim, 50, " "c) & Space(20) & Padr(TxtBName2.Text.Trim, 80, " "c) & Padr(TxtBranchNm2.Text.Trim, 40, " "c) & Padr(TxtAcNo2.Text.Trim, 30, " "c) & Padr(TxtIFSC2.Text.Trim, 15, " "c) & Padr(CboAcType2.Text.Trim, 10, " "c) & Padr(TxtBSRCd2.Text.Trim, 10, " "c) & Padr(TxtMicrCd2.Text.Trim, 10, " "c)).Replace("'", "''") & "'", False, True, "")
        DBQuery(structY.Con, "UPDATE GSETUP SET INVBOTTOM = '" & TxtInvBottom.Text.Trim.Replace("'", "''") & "'", False, True, "")
        Try
            ' The shared flag is set before the database call, so it holds the checkbox state even
            ' when the update throws.
            CuttingDetFlag = ChkGoodsCuttingDet.Checked
            DBQuery(structY.Con, "UPDATE PARA SET GDCUTTINGDET='" & IIf(CuttingDetFlag = True, "Y", "N") & "'", False, True, "")
        Catch
        End Try
        Try
            SPOSAllowDiff = chkSPOSAllowDiff.Checked
            DBQuery(structY.Con, "UPDATE PARA SET SPOSALLOWDIFF='" & IIf(SPOSAllowDiff = True, "Y", "N") & "'", False, True, "")
        Catch
        End Try
        Try
            ' Blank account text saves 0. Otherwise the last HelpValues entry is converted with
            ' Val, so a non-numeric entry also becomes 0.
            If TxtTDSAc.Text.Trim = "" Then
                SetupArr(SDEFTDSAC) = 0
            Else
                SetupArr(SDEFTDSAC) = Val(TxtTDSAc.HelpValues(TxtTDSAc.HelpValues.Length - 1))
            End If
            If TxtTCSAc.Text.Trim = "" Then
                SetupArr(SDEFTCSAC) = 0
            Else
                SetupArr(SDEFTCSAC) = Val(TxtTCSAc.HelpValues(TxtTCSAc.HelpValues.Length - 1))
            End If
            DBQuery(structY.Con, "UPDATE PARA SET TDSAC = " & SetupArr(SDEFTDSAC) & ",TCSAC = " & SetupArr(SDEFTCSAC), False, True, "")
        Catch
        End Try
        Try
            ' CStr is needed because SetupArr holds Object values, and the quote doubling works on
            ' strings.
            SetupArr(SPOPOSTALADDR) = txtPOPostalAddr.Text.Trim()
            DBQuery(structY.Con, "UPDATE PARA SET POPOSTALADDR='" & CStr(SetupArr(SPOPOSTALADDR)).Replace("'", "''") & "'", False, True, "")
        Catch
        End Try
        Try
            SetupArr(SINVDEFEDIT) = IIf(chkInvDefEDIT.Checked = True, "Y", "N")
            DBQuery(structY.Con, "UPDATE PARA SET INVDEFEDIT='" & SetupArr(SINVDEFEDIT) & "'", False, True, "")
        Catch
        End Try
        Try
            SetupArr(SINVGDCOMM) = IIf(chkINVGDCOMM.Checked = True, "Y", "N")
            DBQuery(structY.Con, "UPDATE PARA SET INVGDCOMM='" & SetupArr(SINVGDCOMM) & "'", False, True, "")
        Catch
        End Try
        Try
            ' The combo index is stored as a number, and -1 is saved when nothing is selected.
            SetupArr(STCSTYPE) = cboTCSType.SelectedIndex
            DBQuery(structY.Con, "UPDATE PARA SET TCSTYPE=" & SetupArr(STCSTYPE), False, True, "")
        Catch
        End Try
        Try
            SetupArr(SUDYMREGNO) = IIf(ChkUDYMRegNo.Checked = True, "Y", "N")
            DBQuery(structY.Con, "UPDATE PARA SET UDYMREGNO='" & SetupArr(SUDYMREGNO) & "'", False, True, "")
        Catch
        End Try
        Try
            SetupArr(SUPDTOPBAL) = IIf(ChkRefrOpBalParty.Checked = True, "Y", "N")
            DBQuery(structY.Con, "UPDATE PARA SET UPDTOPBAL='" & SetupArr(SUPDTOPBAL) & "'", False, True, "")
        Catch
        End Try
        ' Returns only the outcome of the DEFAL update. The other statements report nothing to the
        ' caller.
        Return dBool
    End Function

    ''' <summary>
    ''' A new year starts with the GST setup of the year before: its GSETUP row is copied into the open
    ''' year (structY), column by column. Nothing is copied when that year has no database.
    ''' </summary>
    Public Sub CopyPreviousYrGSTSETUP()
        ' The previous year's folder is CurrYear minus one under COMPPATH. For example, with
        ' CurrYear 12 the file read is COMPPATH\11\ACCYEAR.mdb.
        CopyGSETUP(COMPPATH & "\" & (CurrYear - 1) & "\ACCYEAR.mdb")
    End Sub

    ''' <summary>Copies the GSETUP row of another year database into the open year.</summary>
    Private Sub CopyGSETUP(ByVal xPrevFile As String)
        ' A missing file ends the copy quietly, and GSETUP in the open year is left unchanged.
        If Not My.Computer.FileSystem.FileExists(xPrevFile) Then Exit Sub
        ' Opens the other year's Jet database through StructPrev with the same password as the
        ' master database. The Finally below closes it whether the copy succeeds or throws.
        StructPrev.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & xPrevFile & ";Jet OLEDB:Database Password=" & MstrPswd & ";")
        Try
            ' SELECT * returns every column, so every column of the source row is copied.
            Dim xCmd As New OleDb.OleDbCommand("SELECT * FROM GSETUP", StructPrev.Con)
            Dim xDr As OleDb.OleDbDataReader = xCmd.ExecuteReader
            ' Only the first row is read. A source table with no rows inserts nothing.
            If xDr.Read Then
                Dim xNames As New List(Of String), xMarks As New List(Of String), xValues As New List(Of Object)
                For i As Integer = 0 To xDr.FieldCount - 1
                    ' Brackets keep column names that are reserved words or contain spaces valid
                    ' in the INSERT.
                    xNames.Add("[" & xDr.GetName(i) & "]")
                    xMarks.Add("?")
                    ' Values are kept as the reader returns them, DBNull included, so nulls are
                    ' copied as nulls.
                    xValues.Add(xDr(i))
                Next
                ' The column list comes from the source table, so the open year's GSETUP must have
                ' every one of those columns or the INSERT fails. No existing row in the open year
                ' is removed first, so this adds a row next to any that are already there.
                Dim xIns As New OleDb.OleDbCommand("INSERT INTO GSETUP (" & String.Join(",", xNames) & ") VALUES (" & String.Join(",", xMarks) & ")", structY.Con)
                For i As Integer = 0 To xValues.Count - 1
                    ' OleDb matches '?' markers by position, not by name. The @P names are only
                    ' labels, and the values must be added in the same order as the column list.
                    xIns.Parameters.AddWithValue("@P" & i, xValues(i))
                Next
                xIns.ExecuteNonQuery()
                xIns.Dispose()
            End If
            ' Releases the source command and reader once the row has been copied.
            DisposeCmd(xCmd, xDr, Nothing)
        Finally
            ' Runs on success or failure so the other year's database is not left open.
            StructPrev.DisposeConnection(StructPrev)
        End Try
    End Sub
End Class
End Namespace
