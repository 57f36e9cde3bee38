' Saves one expenditure entry from the form into the GEXPENDITURE table and posts its accounting
' effects. A new entry gets a fresh SRNO and a skeleton row; an edited one first runs
' ExReverseEff. Both then have their columns rewritten by a chain of UPDATEs keyed on TabId.
' Depending on settings, the entry may also write a petty-cash CBook row and a TDSDET row, and it
' posts balances (PostEntToBal) and ledger lines (PostToLedg) through a shared UpVal array. When
' BCLinkId is zero, the full expense, party, GST and TDS posting runs and the form is reset or
' switched to the clearance panel. Otherwise only the GST input transfer and TDS are posted, and
' the form closes. SqlText escapes single quotes for the literal SQL strings.
Imports myGTOOL
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GExpenditure
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole save on one click. Every database write is a separate DBQuery call, and each
    ''' later UPDATE depends on TabId having been set by the new or edit branch just below.
    ''' </summary>
    Private Sub BTNSAVE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnsave.Click
        Try
            ' If CheckEntry returns False, nothing is written and the handler ends silently.
            If CheckEntry() Then
                If ModifyFlag = False Then
                    ' New entry: the insert stores only SRNO, OPTFLAG and BCLINK. All remaining
                    ' columns are filled by the UPDATE statements that follow, so those must keep
                    ' running after this insert.
                    TabId = GetNextId(structY.Con, "GEXPENDITURE", -1)
                    DBQuery(structY.Con, "INSERT INTO GEXPENDITURE (SRNO,OPTFLAG,BCLINK) VALUES (" & TabId & "," & OptFlag & "," & BCLinkId & ")", True, True, " SRNO=" & TabId)
                Else
                    ' Edit: TabId already holds the row being edited. ExReverseEff runs before any
                    ' column is rewritten or any amount re-posted below.
                    ExReverseEff()
                End If
                ' BTYPE is stored as SelectedIndex + 1, so the first item is saved as 1. PARTYAREA
                ' and PARTYCT are copied from the PARTY table on the structC connection at save
                ' time, not read from the form.
                DBQuery(structY.Con, "UPDATE GEXPENDITURE SET [DOCDATE] = '" & DtDATE.SetDateInSaveFormat() & "'," _
                        & "[DOCNO] = '" & TxtDocNo.Text.Trim().Replace("'", "''") & "'," _
                        & "[BTYPE] = " & CboBTYPE.SelectedIndex + 1 & "," _
                        & "[BTYPESTR] = '" & SqlText(CboBTYPE.Text) & "'," _
                        & "[EXPENDID] = " & ExpendID & "," _
                        & "[EXPENDNM] = '" & TxtExpendAc.Text.Replace("'", "''") & "'," _
                        & "[PARTY] = " & PartyID & "," _
                        & "[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "'," _
                        & "[PARTYAREA] = '" & SqlText(GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID & "", True)) & "'," _
                        & "[PARTYCT] = '" & SqlText(GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID & "", True)) & "'," _
                        & "[PAYTYPE] = '" & PaymentType & "'," _
                        & "[GSTRATE] = " & TxtGSTRate.Value() & "," _
                        & "[AMOUNT] = " & TxtAMOUNT.Value() & "," _
                        & "[CAMT] = " & TxtCGST.Value() & "," _
                        & "[SAMT] = " & TxtSGST.Value() & "," _
                        & "[IAMT] = " & TxtIGST.Value() & "," _
                        & "[CSAMT] = " & TxtRCESS.Value() & "," _
                        & "[TOTAL] = " & TxtTOTAL.Value() & "," _
                        & "[REMARK] = '" & TxtREMARK1.Text.Trim().Replace("'", "''") & "'" _
                        & " WHERE [SRNO] = " & TabId & "", True, True, "")
                ' CATEGORY is also saved as SelectedIndex + 1. RCMITC becomes 1 when GST is marked
                ' as taken as credit and 0 otherwise.
                DBQuery(structY.Con, "UPDATE GEXPENDITURE SET CATEGORY = " & CboCategory.SelectedIndex + 1 & " WHERE [SRNO] = " & TabId & "", True, True, "")
                DBQuery(structY.Con, "UPDATE GEXPENDITURE SET RCMITC = " & IIf(chkGSTTakenasCredit.Checked, 1, 0) & " WHERE [SRNO] = " & TabId & "", False, True, "")
                Dim UpVal As Object = Nothing
                Dim CParty As Integer = PartyID
                Dim ClNo As Integer = 0
                ' Petty-cash link applies only when the checkbox is ticked and a party is chosen.
                ' The stored CLINK is read first, so re-saving an entry updates its existing CBook
                ' row instead of adding another one.
                If ChkPCash.Checked And CParty > 0 Then
                    ClNo = GetValue(structY.Con, "SELECT CLINK FROM GEXPENDITURE WHERE SRNO = " & TabId & "", True)
                    If ClNo = 0 Then
                        ' No CBook row is linked yet, so one is created with BANK set to the party
                        ' and FLG set to BCHEQUE_CPAID. Its other fields are set by the update
                        ' that follows.
                        ClNo = GetNextId(structY.Con, "CBook", -1)
                        DBQuery(structY.Con, "INSERT INTO CBook (SRNO,BANK,FLG) VALUES (" & ClNo & "," & CParty & "," & BCHEQUE_CPAID & ")", True, True, " SRNO=" & ClNo)
                    End If
                    ' CHQNO is "P" plus the document number, e.g. document 12 gives P12. TYPE
                    ' comes from the second-last HelpValues entry of the expense-account lookup,
                    ' and PARTYPTY from HelpValues(1). PAMOUNT is TOTAL when CboTAXES1 is at index
                    ' 0 and AMOUNT otherwise; AMOUNT holds its negative, e.g. 1180 gives -1180.
                    DBQuery(structY.Con, "UPDATE CBook SET [DATE] = '" & DtDATE.SetDateInSaveFormat() & "'," _
                                        & "[ADATE] = '" & DtDATE.SetDateInSaveFormat() & "'," _
                                        & "[CHQNO] = 'P" & TxtDocNo.Text.Replace("'", "''") & "'," _
                                        & "[PARTY] = " & ExpendID & "," _
                                        & "[TYPE] = " & TxtExpendAc.HelpValues(TxtExpendAc.HelpValues.Length - 2) & " ," _
                                        & "[PARTYNM] = '" & TxtExpendAc.Text.Replace("'", "''") & "'," _
                                        & "[PARTYPTY] = '" & SqlText(TxtExpendAc.HelpValues(1)) & "'," _
                                        & "[PAMOUNT] = " & IIf(CboTAXES1.SelectedIndex = 0, TxtTOTAL.Value(), TxtAMOUNT.Value()) & "," _
                                        & "[AMOUNT] = " & -(IIf(CboTAXES1.SelectedIndex = 0, TxtTOTAL.Value(), TxtAMOUNT.Value())) & "," _
                                        & "[SLIPNO] = ''," _
                                        & "[OBANK] = ''," _
                                        & "[OCITY] = ''," _
                                        & "[REMARK] = '" & TxtREMARK1.Text.Trim().Replace("'", "''") & "'" _
                                        & " WHERE [SRNO] = " & ClNo & "", True, True, "")
                    ' CBook month comes from the same GetMon call that sets the expenditure's
                    ' CMONTH further down.
                    DBQuery(structY.Con, "UPDATE CBOOK SET CMONTH = " & GetMon(DtDATE.Text, False) & " WHERE [SRNO] = " & ClNo & "", False, True, "")
                    ' Stores the CBook row number back on the expenditure, so the next save of
                    ' this entry finds and reuses it.
                    DBQuery(structY.Con, "UPDATE GEXPENDITURE SET CLINK = " & ClNo & ",CPARTYNM = '" & TxtCParty.Text.Trim().Replace("'", "''") & "',CGSTNO = '" & TxtCGSTNo.Text.Replace("'", "''") & "' WHERE SRNO = " & TabId, False, True, "")
                Else
                    ' Without petty cash, the link and cash-party fields are blanked. An earlier
                    ' linked CBook row is not removed by this statement.
                    DBQuery(structY.Con, "UPDATE GEXPENDITURE SET CLINK = 0,CPARTYNM = '',CGSTNO = '' WHERE SRNO = " & TabId, False, True, "")
                End If
                ' ITCVAL is saved as SelectedIndex + 1, like BTYPE and CATEGORY.
                DBQuery(structY.Con, "UPDATE GEXPENDITURE SET ITCVAL = " & CboITC.SelectedIndex + 1 & " WHERE [SRNO] = " & TabId & "", False, True, "")
                ' Unlike the +1 columns, TAXRNDTYPE and RNDTYPE store the raw SelectedIndex.
                DBQuery(structY.Con, "UPDATE GEXPENDITURE SET PSTATE = '" & SqlText(lblPplace.Text) & "',PGSTNO = '" & SqlText(LblPGstNo.Text) & "',TAXRNDTYPE = " & CboTaxRndOffVal.SelectedIndex & ",RNDOFF = " & TxtRNDOFF.Value() & ",RNDTYPE = " & cboRndType.SelectedIndex & " WHERE [SRNO] = " & TabId & "", False, True, "")
                ' EXTYPE also stores the raw SelectedIndex.
                DBQuery(structY.Con, "UPDATE GEXPENDITURE SET EXTYPE = " & cboExType.SelectedIndex & " WHERE [SRNO] = " & TabId & "", False, True, "")
                DBQuery(structY.Con, "UPDATE GEXPENDITURE SET CMONTH = " & GetMon(DtDATE.Text, False) & " WHERE [SRNO] = " & TabId & "", False, True, "")
                ' MONTH2A is copied from CMONTH in the database, so this must run after the CMONTH
                ' update above.
                DBQuery(structY.Con, "UPDATE GEXPENDITURE SET MONTH2A=CMONTH where [SRNO] = " & TabId & "", False, True, "")
                Dim TDSAcNo As Integer = 0
                ' The TDS account number is the last HelpValues entry. Val turns non-numeric text
                ' into 0, and a blank TDS account leaves 0. Either way, the TDS posting further
                ' down is skipped, because it needs TDSAcNo > 0.
                If TxtTDSAc.Text.Trim <> "" Then TDSAcNo = CInt(Val(TxtTDSAc.HelpValues(TxtTDSAc.HelpValues.Length - 1)))
                DBQuery(structY.Con, "UPDATE GEXPENDITURE SET TRATE = " & TxtTDSRt.Value() & ",TAMT = " & TxtTDS.Value() & ",TDSAC = " & TDSAcNo & ",TDSSECT='" & SqlText(CboTDSSect.Text) & "' WHERE SRNO=" & TabId & "", False, True, "")
                ' TAXES stores the raw tax-mode index that also picks TOTAL or AMOUNT for the
                ' CBook amount above.
                DBQuery(structY.Con, "UPDATE GEXPENDITURE SET [TAXES] = " & CboTAXES1.SelectedIndex & ", GROSSWOTAX = " & TxtIntrTaxAmt1.Value() & " WHERE [SRNO] = " & TabId & "", True, True, "")

                ' BCLinkId = 0 takes the full posting path. A nonzero value jumps to the
                ' GST-transfer branch near the end, which then closes the form.
                If BCLinkId = 0 Then
                    ' When GDEFSLPOST is "Y", UpVal is built once here. Its date, reference,
                    ' remark and link stay in place while the amount and accounts are overwritten
                    ' for each following PostToLedg call.
                    If GSetupArr(GDEFSLPOST) = "Y" Then
                        UpVal = New Object(9) {}
                        UpVal(LDATE) = DtDATE.SetDateInSaveFormat()
                        UpVal(LADATE) = UpVal(LDATE)
                        UpVal(LREFNO) = TxtDocNo.Text.Trim()
                        UpVal(LREMARK) = TxtREMARK1.Text.Trim()
                        UpVal(LLINK) = TabId
                        UpVal(LDBACC) = ExpendID
                        UpVal(LCRACC) = PartyID
                        ' Category index 1 with GST taken as credit posts only the base AMOUNT,
                        ' expense against party, with no tax accounts touched.
                        If CboCategory.SelectedIndex = 1 Then
                            If chkGSTTakenasCredit.Checked Then
                                PostEntToBal(ExpendID, DEBIT, ADDITION, TxtAMOUNT.Value())
                                PostEntToBal(PartyID, CREDIT, ADDITION, TxtAMOUNT.Value())
                                UpVal(LAMNT) = TxtAMOUNT.Value()
                                PostToLedg(UpVal, False, L_GEXPENDITURE)
                            Else
                                ' Reverse-charge without credit: the expense is debited TOTAL, the
                                ' party is credited AMOUNT + RNDOFF, and the RC output tax
                                ' accounts are credited the taxes. With AMOUNT 1000, SGST 90, CGST
                                ' 90, cess 0 and RNDOFF 0, the credits are 1000, 90 and 90, which
                                ' balance only if TOTAL is 1180.
                                PostEntToBal(ExpendID, DEBIT, ADDITION, TxtTOTAL.Value())
                                PostEntToBal(PartyID, CREDIT, ADDITION, TxtAMOUNT.Value() + TxtRNDOFF.Value())
                                ' BTYPE index 1 uses IGST alone; every other index uses the SGST
                                ' and CGST pair. Cess is posted in both cases.
                                If CboBTYPE.SelectedIndex = 1 Then
                                    PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, TxtIGST.Value())
                                Else
                                    PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, TxtSGST.Value())
                                    PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, TxtCGST.Value())
                                End If
                                ' Balances receive the cess even when it is zero. The ledger lines
                                ' below are written only for tax amounts above zero.
                                PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, TxtRCESS.Value())
                                ' The first ledger line is expense against party. Each following
                                ' tax line keeps ExpendID as debit and swaps only the credit
                                ' account to the matching RC output account.
                                UpVal(LAMNT) = TxtAMOUNT.Value() + TxtRNDOFF.Value()
                                PostToLedg(UpVal, False, L_GEXPENDITURE)
                                If CboBTYPE.SelectedIndex = 1 Then
                                    If TxtIGST.Value > 0 Then
                                        UpVal(LAMNT) = TxtIGST.Value()
                                        UpVal(LCRACC) = RC_OUTPUTIGSTAC
                                        PostToLedg(UpVal, False, L_GEXPENDITURE)
                                    End If
                                Else
                                    If TxtSGST.Value > 0 Then
                                        UpVal(LAMNT) = TxtSGST.Value()
                                        UpVal(LCRACC) = RC_OUTPUTSGSTAC
                                        PostToLedg(UpVal, False, L_GEXPENDITURE)
                                    End If
                                    If TxtCGST.Value > 0 Then
                                        UpVal(LAMNT) = TxtCGST.Value()
                                        UpVal(LCRACC) = RC_OUTPUTCGSTAC
                                        PostToLedg(UpVal, False, L_GEXPENDITURE)
                                    End If
                                End If
                                If TxtRCESS.Value > 0 Then
                                    UpVal(LAMNT) = TxtRCESS.Value()
                                    UpVal(LCRACC) = RC_OUTPUTCESSAC
                                    PostToLedg(UpVal, False, L_GEXPENDITURE)
                                End If
                            End If
                        Else
                            ' Any other category posts TOTAL on both sides, with no separate tax
                            ' accounts.
                            PostEntToBal(ExpendID, DEBIT, ADDITION, TxtTOTAL.Value())
                            PostEntToBal(PartyID, CREDIT, ADDITION, TxtTOTAL.Value())
                            UpVal(LAMNT) = TxtTOTAL.Value()
                            PostToLedg(UpVal, False, L_GEXPENDITURE)
                        End If
                    Else
                        ' Without GDEFSLPOST, category index 1 posts base plus round-off between
                        ' expense and party. Each tax is debited to its input account and credited
                        ' to its RC output account, so the tax nets within the tax accounts and
                        ' the party owes only the base.
                        If CboCategory.SelectedIndex = 1 Then
                            PostEntToBal(ExpendID, DEBIT, ADDITION, TxtAMOUNT.Value() + TxtRNDOFF.Value())
                            PostEntToBal(PartyID, CREDIT, ADDITION, TxtAMOUNT.Value() + TxtRNDOFF.Value())
                            If CboBTYPE.SelectedIndex = 1 Then
                                PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, TxtIGST.Value())
                                PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, TxtIGST.Value())
                            Else
                                PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, TxtSGST.Value())
                                PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, TxtSGST.Value())
                                PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, TxtCGST.Value())
                                PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, TxtCGST.Value())
                            End If
                            PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, TxtRCESS.Value())
                            PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, TxtRCESS.Value())
                            ' UpVal is built here because the GDEFSLPOST block above was skipped.
                            ' The TDS posting further down reuses this array.
                            UpVal = New Object(9) {}
                            UpVal(LDATE) = DtDATE.SetDateInSaveFormat()
                            UpVal(LADATE) = UpVal(LDATE)
                            UpVal(LREFNO) = TxtDocNo.Text.Trim()
                            UpVal(LREMARK) = TxtREMARK1.Text.Trim()
                            UpVal(LLINK) = TabId
                            UpVal(LDBACC) = ExpendID
                            UpVal(LCRACC) = PartyID
                            UpVal(LAMNT) = TxtAMOUNT.Value() + TxtRNDOFF.Value()
                            PostToLedg(UpVal, False, L_GEXPENDITURE)
                            If CboBTYPE.SelectedIndex = 1 Then
                                If TxtIGST.Value > 0 Then
                                    UpVal(LAMNT) = TxtIGST.Value()
                                    ' Here each tax ledger line replaces both the debit and the
                                    ' credit account, unlike the category index 1 lines in the
                                    ' GDEFSLPOST block.
                                    UpVal(LDBACC) = INPUTIGSTAC
                                    UpVal(LCRACC) = RC_OUTPUTIGSTAC
                                    PostToLedg(UpVal, False, L_GEXPENDITURE)
                                End If
                            Else
                                If TxtSGST.Value > 0 Then
                                    UpVal(LAMNT) = TxtSGST.Value()
                                    UpVal(LDBACC) = INPUTSGSTAC
                                    UpVal(LCRACC) = RC_OUTPUTSGSTAC
                                    PostToLedg(UpVal, False, L_GEXPENDITURE)
                                End If
                                If TxtCGST.Value > 0 Then
                                    UpVal(LAMNT) = TxtCGST.Value()
                                    UpVal(LDBACC) = INPUTCGSTAC
                                    UpVal(LCRACC) = RC_OUTPUTCGSTAC
                                    PostToLedg(UpVal, False, L_GEXPENDITURE)
                                End If
                            End If
                            If TxtRCESS.Value > 0 Then
                                UpVal(LAMNT) = TxtRCESS.Value()
                                UpVal(LDBACC) = INPUTCESSAC
                                UpVal(LCRACC) = RC_OUTPUTCESSAC
                                PostToLedg(UpVal, False, L_GEXPENDITURE)
                            End If
                        Else
                            ' ITC index 3 books the whole TOTAL as expense against the party, with
                            ' no input tax accounts.
                            If CboITC.SelectedIndex = 3 Then
                                PostEntToBal(ExpendID, DEBIT, ADDITION, TxtTOTAL.Value())
                                PostEntToBal(PartyID, CREDIT, ADDITION, TxtTOTAL.Value())
                                UpVal = New Object(9) {}
                                UpVal(LDATE) = DtDATE.SetDateInSaveFormat()
                                UpVal(LADATE) = UpVal(LDATE)
                                UpVal(LREFNO) = TxtDocNo.Text.Trim()
                                UpVal(LREMARK) = TxtREMARK1.Text.Trim()
                                UpVal(LLINK) = TabId
                                UpVal(LDBACC) = ExpendID
                                UpVal(LCRACC) = PartyID
                                UpVal(LAMNT) = TxtTOTAL.Value()
                                PostToLedg(UpVal, False, L_GEXPENDITURE)
                            Else
                                ' Otherwise the expense gets AMOUNT + RNDOFF, the input tax
                                ' accounts get the taxes, and the party is credited TOTAL. With
                                ' AMOUNT 1000, IGST 180, cess 0 and RNDOFF 0, the debits are 1000
                                ' and 180 and the party credit is TOTAL.
                                PostEntToBal(ExpendID, DEBIT, ADDITION, TxtAMOUNT.Value() + TxtRNDOFF.Value())
                                If CboBTYPE.SelectedIndex = 1 Then
                                    PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, TxtIGST.Value())
                                Else
                                    PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, TxtSGST.Value())
                                    PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, TxtCGST.Value())
                                End If
                                PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, TxtRCESS.Value())
                                PostEntToBal(PartyID, CREDIT, ADDITION, TxtTOTAL.Value())
                                UpVal = New Object(9) {}
                                UpVal(LDATE) = DtDATE.SetDateInSaveFormat()
                                UpVal(LADATE) = UpVal(LDATE)
                                UpVal(LREFNO) = TxtDocNo.Text.Trim()
                                UpVal(LREMARK) = TxtREMARK1.Text.Trim()
                                UpVal(LLINK) = TabId
                                UpVal(LDBACC) = ExpendID
                                UpVal(LCRACC) = PartyID
                                UpVal(LAMNT) = TxtAMOUNT.Value() + TxtRNDOFF.Value()
                                PostToLedg(UpVal, False, L_GEXPENDITURE)
                                ' The tax ledger lines keep the party as the credit account and
                                ' swap only the debit to the input tax account.
                                If CboBTYPE.SelectedIndex = 1 Then
                                    If TxtIGST.Value > 0 Then
                                        UpVal(LDBACC) = INPUTIGSTAC
                                        UpVal(LAMNT) = TxtIGST.Value()
                                        PostToLedg(UpVal, False, L_GEXPENDITURE)
                                    End If
                                Else
                                    If TxtSGST.Value > 0 Then
                                        UpVal(LDBACC) = INPUTSGSTAC
                                        UpVal(LAMNT) = TxtSGST.Value()
                                        PostToLedg(UpVal, False, L_GEXPENDITURE)
                                    End If
                                    If TxtCGST.Value > 0 Then
                                        UpVal(LDBACC) = INPUTCGSTAC
                                        UpVal(LAMNT) = TxtCGST.Value()
                                        PostToLedg(UpVal, False, L_GEXPENDITURE)
                                    End If
                                End If
                                If TxtRCESS.Value > 0 Then
                                    UpVal(LDBACC) = INPUTCESSAC
                                    UpVal(LAMNT) = TxtRCESS.Value()
                                    PostToLedg(UpVal, False, L_GEXPENDITURE)
                                End If
                            End If
                        End If
                    End If
                    ' TDS is posted only when both the TDS amount and the TDS account are above
                    ' zero. Every preceding branch leaves UpVal built, and only its accounts and
                    ' amount are replaced here.
                    If TxtTDS.Value() > 0 And TDSAcNo > 0 Then
                        ' Category index 2 debits the TDS account and credits the party. Indexes 1
                        ' and 3 post the opposite direction, and any other category posts no TDS.
                        If CboCategory.SelectedIndex = 2 Then
                            PostEntToBal(TDSAcNo, DEBIT, ADDITION, TxtTDS.Value())
                            PostEntToBal(PartyID, CREDIT, ADDITION, TxtTDS.Value())
                            UpVal(LDBACC) = TDSAcNo
                            UpVal(LCRACC) = PartyID
                            UpVal(LAMNT) = TxtTDS.Value()
                            PostToLedg(UpVal, False, L_GEXPENDITURE)
                        ElseIf CboCategory.SelectedIndex = 1 Or CboCategory.SelectedIndex = 3 Then
                            ' Only a party whose BALANCE.AUTOTDSAT is "PE" gets a TDSDET row. An
                            ' existing TDETID on the expenditure is reused, so re-saving updates
                            ' that row.
                            If GetValue(structY.Con, "SELECT AUTOTDSAT FROM BALANCE WHERE SRNO = " & PartyID & "", False) = "PE" Then
                                Dim TDSSect As String = CboTDSSect.Text
                                Try
                                    Dim PAN As String = GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO=" & PartyID, False)
                                    Dim TNo As Integer = GetValue(structY.Con, "SELECT TDETID FROM GEXPENDITURE WHERE SRNO = " & TabId, False)
                                    ' When no section is chosen, the party's TSECT id is used to
                                    ' read SECNAME from NPAY on the StructNPAY connection.
                                    If TDSSect = "" Then
                                        Dim SectId As Integer = GetValue(structC.Con, "SELECT TSECT FROM PARTY WHERE SRNO=" & PartyID, False)
                                        TDSSect = GetValue(StructNPAY.Con, "SELECT SECNAME FROM NPAY WHERE SRNO=" & SectId, False)
                                    End If
                                    If TNo = 0 Then
                                        TNo = GetNextId(structY.Con, "TDSDET", -1)
                                        DBQuery(structY.Con, "INSERT INTO TDSDET (SRNO,PAYTYPE) VALUES (" & TNo & ",'E')", True, True, " SRNO=" & TNo)
                                    End If
                                    ' PAYAMT records TOTAL and TDSAMT the deducted amount. PAYTYPE
                                    ' was fixed to 'E' when the row was inserted.
                                    DBQuery(structY.Con, "UPDATE TDSDET SET PNAME = '" & TxtPartyNm.Text.Replace("'", "''") & "',PPAN = '" & SqlText(PAN) & "',PARTYID = " & PartyID & ",SECT = '" & SqlText(TDSSect) & "',PAYAMT = " & TxtTOTAL.Value() & ",PAYDATE='" & DtDATE.SetDateInSaveFormat() & "',TDSAMT = " & TxtTDS.Value() & " WHERE SRNO = " & TNo, False, True, "")
                                    DBQuery(structY.Con, "UPDATE GEXPENDITURE SET TDETID=" & TNo & " WHERE SRNO = " & TabId, False, True, "")
                                Catch
                                    ' A failure while writing TDSDET only shows a message. The TDS
                                    ' balance and ledger posting below still runs.
                                    MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
                                End Try
                            End If
                            PostEntToBal(PartyID, DEBIT, ADDITION, TxtTDS.Value())
                            PostEntToBal(TDSAcNo, CREDIT, ADDITION, TxtTDS.Value())
                            UpVal(LDBACC) = PartyID
                            UpVal(LCRACC) = TDSAcNo
                            UpVal(LAMNT) = TxtTDS.Value()
                            PostToLedg(UpVal, False, L_GEXPENDITURE)
                        End If
                    End If
                    ' With GCLRINV set to "Y" and no petty cash, the form stays open on the
                    ' clearance panel with the entry panel disabled. The clearance amount defaults
                    ' to TOTAL only when it is zero, and the remark is prefilled only for new
                    ' entries.
                    If GSetupArr(GCLRINV) = "Y" And ChkPCash.Checked = False Then
                        If TxtClrAmt1.Value() = 0 Then TxtClrAmt1.Text = TxtTOTAL.Text
                        If ModifyFlag = False Then txtclrRem.Text = "Document Date : " & DtDATE.Text & " and Document No. : " & TxtDocNo.Text.Trim()
                        PnlEntry.Enabled = False
                        PnlClrDet.Visible = True
                        PnlClrDet.BringToFront()
                        CheckBox3.Focus()
                    Else
                        ' After an edit, the grid is reloaded and the view returns to it.
                        If ModifyFlag = True Then
                            FillGrid()
                            BackToGrid()
                        Else
                            ' For a new entry, the grid row is updated first. Then either the
                            ' whole form is cleared (CheckBox2 unticked), or only the amounts and
                            ' remark are cleared so the next line can reuse the date, document and
                            ' party.
                            UpdtDgRow(0, Nothing)
                            If CheckBox2.Checked = False Then
                                ClearText(Me, Nothing)
                                LblPGstNo.Text = ""
                                lblPplace.Text = ""
                                DtDATE.Focus()
                            Else
                                TxtAMOUNT.Text = ""
                                TxtIGST.Text = ""
                                TxtSGST.Text = ""
                                TxtCGST.Text = ""
                                TxtRCESS.Text = ""
                                TxtTOTAL.Text = ""
                                TxtREMARK1.Text = ""
                                TxtGSTRate.Focus()
                            End If
                        End If
                    End If
                Else
                    ' Nonzero BCLinkId with GDEFSLPOST not "Y" moves the GST out of the expense
                    ' account into the input accounts, with no party posting. For example, IGST
                    ' 180 and cess 10 credit the expense 190 and debit input IGST 180 and input
                    ' cess 10.
                    If GSetupArr(GDEFSLPOST) <> "Y" Then
                        If CboBTYPE.SelectedIndex = 1 Then
                            PostEntToBal(ExpendID, CREDIT, ADDITION, TxtIGST.Value() + TxtRCESS.Value())
                            PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, TxtIGST.Value())
                        Else
                            PostEntToBal(ExpendID, CREDIT, ADDITION, TxtSGST.Value() + TxtCGST.Value() + TxtRCESS.Value())
                            PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, TxtSGST.Value())
                            PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, TxtCGST.Value())
                        End If
                        PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, TxtRCESS.Value())
                        UpVal = New Object(9) {}
                        UpVal(LDATE) = DtDATE.SetDateInSaveFormat()
                        UpVal(LADATE) = UpVal(LDATE)
                        UpVal(LREFNO) = TxtDocNo.Text.Trim()
                        UpVal(LREMARK) = TxtREMARK1.Text.Trim()
                        UpVal(LLINK) = TabId
                        ' Every ledger line in this branch credits ExpendID; only the debit input
                        ' account and the amount change per tax.
                        UpVal(LCRACC) = ExpendID
                        If CboBTYPE.SelectedIndex = 1 Then
                            If TxtIGST.Value > 0 Then
                                UpVal(LDBACC) = INPUTIGSTAC
                                UpVal(LAMNT) = TxtIGST.Value()
                                PostToLedg(UpVal, False, L_GEXPENDITURE)
                            End If
                        Else
                            If TxtSGST.Value > 0 Then
                                UpVal(LDBACC) = INPUTSGSTAC
                                UpVal(LAMNT) = TxtSGST.Value()
                                PostToLedg(UpVal, False, L_GEXPENDITURE)
                            End If
                            If TxtCGST.Value > 0 Then
                                UpVal(LDBACC) = INPUTCGSTAC
                                UpVal(LAMNT) = TxtCGST.Value()
                                PostToLedg(UpVal, False, L_GEXPENDITURE)
                            End If
                        End If
                        If TxtRCESS.Value > 0 Then
                            UpVal(LDBACC) = INPUTCESSAC
                            UpVal(LAMNT) = TxtRCESS.Value()
                            PostToLedg(UpVal, False, L_GEXPENDITURE)
                        End If
                        ' TDS posting here follows the same rules as the full path, using the
                        ' UpVal built at the start of this branch.
                        If TxtTDS.Value() > 0 And TDSAcNo > 0 Then
                            If CboCategory.SelectedIndex = 2 Then
                                PostEntToBal(TDSAcNo, DEBIT, ADDITION, TxtTDS.Value())
                                PostEntToBal(PartyID, CREDIT, ADDITION, TxtTDS.Value())
                                UpVal(LDBACC) = TDSAcNo
                                UpVal(LCRACC) = PartyID
                                UpVal(LAMNT) = TxtTDS.Value()
                                PostToLedg(UpVal, False, L_GEXPENDITURE)
                            ElseIf CboCategory.SelectedIndex = 1 Or CboCategory.SelectedIndex = 3 Then
                                If GetValue(structY.Con, "SELECT AUTOTDSAT FROM BALANCE WHERE SRNO = " & PartyID & "", False) = "PE" Then
                                    Dim TDSSect As String = CboTDSSect.Text
                                    Try
                                        Dim PAN As String = GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO=" & PartyID, False)
                                        Dim TNo As Integer = GetValue(structY.Con, "SELECT TDETID FROM GEXPENDITURE WHERE SRNO = " & TabId, False)
                                        If TDSSect = "" Then
                                            Dim SectId As Integer = GetValue(structC.Con, "SELECT TSECT FROM PARTY WHERE SRNO=" & PartyID, False)
                                            ' The section name lookup here reads NPAY through
                                            ' structM.
                                            TDSSect = GetValue(structM.Con, "SELECT SECNAME FROM NPAY WHERE SRNO=" & SectId, False)
                                        End If
                                        If TNo = 0 Then
                                            TNo = GetNextId(structY.Con, "TDSDET", -1)
                                            DBQuery(structY.Con, "INSERT INTO TDSDET (SRNO,PAYTYPE) VALUES (" & TNo & ",'E')", True, True, " SRNO=" & TNo)
                                        End If
                                        DBQuery(structY.Con, "UPDATE TDSDET SET PNAME = '" & TxtPartyNm.Text.Replace("'", "''") & "',PPAN = '" & SqlText(PAN) & "',PARTYID = " & PartyID & ",SECT = '" & SqlText(TDSSect) & "',PAYAMT = " & TxtTOTAL.Value() & ",PAYDATE='" & DtDATE.SetDateInSaveFormat() & "',TDSAMT = " & TxtTDS.Value() & " WHERE SRNO = " & TNo, False, True, "")
                                        DBQuery(structY.Con, "UPDATE GEXPENDITURE SET TDETID=" & TNo & " WHERE SRNO = " & TabId, False, True, "")
                                    Catch
                                        MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
                                    End Try
                                End If
                                PostEntToBal(PartyID, DEBIT, ADDITION, TxtTDS.Value())
                                PostEntToBal(TDSAcNo, CREDIT, ADDITION, TxtTDS.Value())
                                UpVal(LDBACC) = PartyID
                                UpVal(LCRACC) = TDSAcNo
                                UpVal(LAMNT) = TxtTDS.Value()
                                PostToLedg(UpVal, False, L_GEXPENDITURE)
                            End If
                        End If
                    End If
                    ' This branch closes the form after saving, whether or not the GST transfer
                    ' ran.
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ' Any exception from the save stops the remaining steps and shows its description.
            ' Statements that already ran are not undone here.
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a SQL string literal, e.g. O'Neil becomes
    ''' O''Neil. Convert.ToString turns Nothing into an empty string, so a missing lookup value is
    ''' saved as ''.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
End Class
End Namespace
