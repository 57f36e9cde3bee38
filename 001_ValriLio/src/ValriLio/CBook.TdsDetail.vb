' Saves the tax-deduction side of a cheque payment entered on the CBook form. It works only when
' the form's option is a paid cheque. It creates or reuses a TDSDET row when any TDS amount is
' entered. It then writes journal (Jour) rows for either the salary mode or the other-payment mode
' and posts the matching balance changes. It ends by storing every deduction field back on the
' CBOOK row. Each journal row is made in three steps: GetNextId reserves the id, an INSERT adds a
' bare row, and an UPDATE fills it in. All rows written in one call share one display voucher
' number.
Imports mySWTOOL.melraRel
Imports myGTOOL.Tool
Imports myAccGTool

Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    Private Sub UpdtTDSDetail()
        Try
            ' Any other transaction option skips the whole method, so nothing about TDS is saved
            ' for it.
            If OptionFlag = Transactions.BCHEQUE_CPAID Then
                Dim JAmountS, JAmountO As Double, CSRNO, CSRNO1 As Integer, CAcc, CAccTy As Integer, CPK As String = "", CPKty As String = "", PANNO As String = ""
                Dim ST2Dest As String = "", ST2DestTY As String = "", ST2Acc As Integer, ST2AccTy As Integer, nVchNo As Integer, TDETID As Integer = 0

                ' The TDS detail row is only touched when salary or other TDS is nonzero.
                ' Otherwise TDETID stays 0, both later TDSDET updates are skipped, and
                ' CBOOK.TDETID is written as 0.
                If Me.TxtSTds.Value <> 0 Or Me.TxtOTds.Value <> 0 Then
                    ' The PAN is read through structC.Con, while every other read and write here
                    ' goes through structY.Con.
                    PANNO = GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO = " & Me.PartyID, True)
                    ' Reusing the TDSDET id already linked to this CBOOK row means saving again
                    ' updates that row instead of adding a new one.
                    TDETID = GetValue(structY.Con, "SELECT TDETID FROM CBOOK WHERE SRNO = " & Me.CBookID, True)

                    If TDETID = 0 Then
                        ' A bare row with only SRNO is inserted here; its fields are filled later
                        ' in whichever payment branch runs.
                        TDETID = GetNextId(structY.Con, "TDSDET", -1)
                        DBQuery(structY.Con, "INSERT INTO TDSDET (SRNO) VALUES (" & TDETID & ")", True, True, " SRNO=" & TDETID)
                    End If

                    If TDETID > 0 Then
                        DBQuery(structY.Con, "UPDATE TDSDET SET PAYTYPE = 'C' WHERE SRNO = " & TDETID, False, True, "")
                    End If
                End If

                ' The voucher number is the largest numeric DJVNO in Jour plus one, so a maximum
                ' of 41 gives 42.
                nVchNo = Val(GetValue(structY.Con, "SELECT MAX(VAL(DJVNO)) FROM Jour", True))

                ' When Jour has no voucher yet and the setup value SJVNO is positive, that value
                ' is used unchanged (for example 100, not 101). If both are 0, the Else branch
                ' gives 1.
                If nVchNo = 0 And Val(SetupArr(SJVNO)) > 0 Then
                    nVchNo = SetupArr(SJVNO)
                Else
                    nVchNo += 1
                End If

                If Me.RdSal.Checked Then
                    'Additional Salary Entry
                    If (Me.TxtSTDSA.Text <> "" And Me.TxtSTds.Value <> 0 Or Me.TxtSPFA.Text <> "" And Me.TxtSpf.Value <> 0 Or Me.TxtSPTA.Text <> "" And Me.TxtSpt.Value <> 0) Or (Me.TxtSOthA.Text <> "" And Me.TxtSOth.Value) Then
                        ' VB's And binds tighter than Or, so the condition is met when at least
                        ' one deduction has both an account and an amount. All four amounts go
                        ' into one debit row for the party, so 500 + 200 + 100 + 0 gives 800.
                        JAmountS = Me.TxtSTds.Value + Me.TxtSpf.Value + Me.TxtSpt.Value + Me.TxtSOth.Value
                        If JAmountS > 0 Then

                            ' In salary mode the party is the debit side of the header row and the
                            ' credit side is left empty.
                            ST2Dest = Me.TxtParty.Text : ST2DestTY = PTypeStr : ST2AccTy = PType : ST2Acc = PartyID
                            CSRNO = GetNextId(structY.Con, "Jour", -1)
                            DBQuery(structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & CSRNO & ")", True, True, " SRNO=" & CSRNO)
                            ' LINK and JVNO take the row's own SRNO. The JOPT1/JOPT2 pair tells
                            ' the three kinds of header row apart: (1,1) for salary deductions,
                            ' (1,0) for salary additions, and (0,0) for other payments.
                            DBQuery(structY.Con, "UPDATE Jour SET [LINK] = " & CSRNO & ",[JVNO] = '" & CSRNO _
                                    & "',[DATE] = '" & Me.DtDate.SetDateInSaveFormat() & "',[DJVNO] = '" _
                                    & nVchNo & "',[CRACC] = 0,[ACC] = " & ST2Acc & ",[ACCTYPE] = " _
                                    & ST2AccTy & " ,[CRACCTYPE] = 0,[AMOUNT] = " _
                                    & JAmountS & ",[DPARTYNM] = '" & Replace(ST2Dest, "'", "''") & "',[DPARTYTY] = '" & ST2DestTY & "',[CPARTYNM] = '" _
                                    & "',[CPARTYTY] = '" & "',[REMARK] = '" _
                                    & Replace(Me.TxtREMARK.Text.Trim, "'", "''") & "',[JOPT1] = 1, [JOPT2] = 1" _
                                    & " WHERE [SRNO] = " & CSRNO, True, True, "")
                            ' BCSRNO ties the journal row back to this cheque book entry.
                            DBQuery(structY.Con, "UPDATE Jour SET BCSRNO = " & Me.CBookID _
                                    & " WHERE [SRNO] = " & CSRNO, False, True, "")

                            Transactions.PostEntToBal(ST2Acc, Transactions.DEBIT, Transactions.ADDITION, JAmountS)

                            ' Each deduction line is passed to UpdtJVEntry as a credit, with CSRNO
                            ' as its parent link and the shared voucher number.
                            UpdtJVEntry(Me.TxtParty, Me.TxtSTDSA, Me.TxtSTds.Value, CSRNO, Transactions.CREDIT, nVchNo)
                            UpdtJVEntry(Me.TxtParty, Me.TxtSPFA, Me.TxtSpf.Value, CSRNO, Transactions.CREDIT, nVchNo)
                            UpdtJVEntry(Me.TxtParty, Me.TxtSPTA, Me.TxtSpt.Value, CSRNO, Transactions.CREDIT, nVchNo)
                            UpdtJVEntry(Me.TxtParty, Me.TxtSOthA, Me.TxtSOth.Value, CSRNO, Transactions.CREDIT, nVchNo)

                        End If
                    End If

                    ' Additions mirror the deductions: the party is credited with the total and
                    ' each addition line is debited. For example, 300 + 0 gives one credit of 300.
                    If Me.TxtSAdd1A.Text <> "" And Me.TxtSAdd1.Value <> 0 Or Me.TxtSAdd2A.Text <> "" And Me.TxtSAdd2.Value Then
                        JAmountS = Me.TxtSAdd1.Value + Me.TxtSAdd2.Value
                        If JAmountS > 0 Then

                            CPK = Me.TxtParty.Text : CPKty = PTypeStr : CAccTy = PType : CAcc = PartyID
                            CSRNO1 = GetNextId(structY.Con, "Jour", -1)
                            DBQuery(structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & CSRNO1 & ")", True, True, " SRNO=" & CSRNO1)
                            ' This header row fills only the credit side, and ACC and ACCTYPE are
                            ' set to 0.
                            DBQuery(structY.Con, "UPDATE Jour SET [LINK] = " & CSRNO1 & ",[JVNO] = '" & CSRNO1 _
                                    & "',[DATE] = '" & Me.DtDate.SetDateInSaveFormat() & "',[DJVNO] = '" _
                                    & nVchNo & "',[CRACC] = " & CAcc & ",[ACC] = 0,[ACCTYPE] = 0 ,[CRACCTYPE] = " _
                                    & CAccTy & ",[AMOUNT] = " _
                                    & JAmountS & ",[DPARTYNM] = '" & "',[DPARTYTY] = '" & "',[CPARTYNM] = '" _
                                    & Replace(CPK, "'", "''") & "',[CPARTYTY] = '" & CPKty & "',[REMARK] = '" _
                                    & Replace(Me.TxtREMARK.Text.Trim, "'", "''") & "',[JOPT1] = 1, [JOPT2] = 0" _
                                    & " WHERE [SRNO] = " & CSRNO1, True, True, "")
                            ' This links the additions row to the cheque book entry in the same
                            ' way as the deduction row.
                            DBQuery(structY.Con, "UPDATE Jour SET BCSRNO = " & Me.CBookID _
                                    & " WHERE [SRNO] = " & CSRNO1, False, True, "")

                            ' The party's balance is credited here, the opposite of the deductions
                            ' row above.
                            Transactions.PostEntToBal(CAcc, Transactions.CREDIT, Transactions.ADDITION, JAmountS)

                            UpdtJVEntry(Me.TxtParty, Me.TxtSAdd1A, Me.TxtSAdd1.Value, CSRNO1, Transactions.DEBIT, nVchNo)
                            UpdtJVEntry(Me.TxtParty, Me.TxtSAdd2A, Me.TxtSAdd2.Value, CSRNO1, Transactions.DEBIT, nVchNo)

                        End If
                    End If

                    ' The salary TDS detail uses the salary section combo (CboSSect) and the
                    ' salary gross amount and TDS.
                    If TDETID > 0 Then
                        DBQuery(structY.Con, "UPDATE TDSDET SET PNAME = '" & Replace(Me.TxtParty.Text, "'", "''") & "',PPAN = '" &
                                Replace(PANNO, "'", "''") & "',PARTYID = " & Me.PartyID & ",SECT = '" & Replace(Me.CboSSect.Text, "'", "''") & "',PAYAMT = " _
                                           & Me.TxtSTAmt.Value & ",PAYDATE='" & Me.DtDate.SetDateInSaveFormat() _
                                           & "',TDSAMT = " & Me.TxtSTds.Value _
                                           & " WHERE SRNO = " & TDETID, False, True, "")
                    End If

                ElseIf Me.RdOth.Checked Then
                    'Other Payment Entry
                    JAmountO = Me.TxtOTds.Value
                    ' Other-payment mode needs a TDS account and a positive amount. One row then
                    ' carries both sides: the party is debited and the TDS account is credited.
                    If Me.TxtOTdsA.Text <> "" And JAmountO > 0 Then
                        ST2Dest = Me.TxtParty.Text : ST2DestTY = PTypeStr : ST2AccTy = PType : ST2Acc = PartyID
                        ' The credit account comes from the picker's HelpValues. Index 1 is the
                        ' type string, the second-to-last field is the account type, and the last
                        ' field is the account id.
                        CPK = Me.TxtOTdsA.Text : CPKty = Me.TxtOTdsA.HelpValues(1) : CAccTy = Me.TxtOTdsA.HelpValues(Me.TxtOTdsA.DbFieldNames.Length - 2) : CAcc = Me.TxtOTdsA.HelpValues(Me.TxtOTdsA.DbFieldNames.Length - 1)

                        CSRNO = GetNextId(structY.Con, "Jour", -1)
                        DBQuery(structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & CSRNO & ")", True, True, " SRNO=" & CSRNO)
                        DBQuery(structY.Con, "UPDATE Jour SET [LINK] = " & CSRNO & ",[JVNO] = '" & CSRNO _
                                & "',[DATE] = '" & Me.DtDate.SetDateInSaveFormat() & "',[DJVNO] = '" _
                                & nVchNo & "',[CRACC] = " & CAcc & ",[ACC] = " & ST2Acc & ",[ACCTYPE] = " _
                                & ST2AccTy & " ,[CRACCTYPE] = " _
                                & CAccTy & ",[AMOUNT] = " _
                                & JAmountO & ",[DPARTYNM] = '" & Replace(ST2Dest, "'", "''") & "',[DPARTYTY] = '" & ST2DestTY & "',[CPARTYNM] = '" _
                                & Replace(CPK, "'", "''") & "',[CPARTYTY] = '" & CPKty & "',[REMARK] = '" _
                                & Replace(Me.TxtREMARK.Text.Trim, "'", "''") & "',[JOPT1] = 0, [JOPT2] = 0" _
                                 & " WHERE [SRNO] = " & CSRNO, True, True, "")
                        DBQuery(structY.Con, "UPDATE Jour SET BCSRNO = " & Me.CBookID _
                                & " WHERE [SRNO] = " & CSRNO, False, True, "")

                        ' Both sides are posted because, unlike salary mode, no UpdtJVEntry lines
                        ' follow.
                        Transactions.PostEntToBal(ST2Acc, Transactions.DEBIT, Transactions.ADDITION, JAmountO)
                        Transactions.PostEntToBal(CAcc, Transactions.CREDIT, Transactions.ADDITION, JAmountO)

                        ' This builds the 10-slot ledger record, placing each slot by a
                        ' Transactions index constant. Only this branch posts directly to the
                        ' ledger.
                        Dim l As Object = Nothing
                        l = New Object(9) {}
                        l(Transactions.LDATE) = Me.DtDate.SetDateInSaveFormat()
                        l(Transactions.LADATE) = ""
                        l(Transactions.LDBACC) = ST2Acc
                        l(Transactions.LAMNT) = JAmountO
                        l(Transactions.LREFNO) = nVchNo
                        l(Transactions.LCRACC) = CAcc
                        l(Transactions.LREMARK) = Me.TxtREMARK.Text.Trim
                        l(Transactions.LLINK) = CSRNO
                        Transactions.PostToLedg(l, False, Transactions.L_JOUR)

                        ' The other-payment TDS detail uses CboSect and TxtOTAmt instead of the
                        ' salary controls.
                        If TDETID > 0 Then
                            DBQuery(structY.Con, "UPDATE TDSDET SET PNAME = '" & Replace(Me.TxtParty.Text, "'", "''") & "',PPAN = '" &
                                    Replace(PANNO, "'", "''") & "',PARTYID = " & Me.PartyID & ",SECT = '" & Replace(Me.CboSect.Text, "'", "''") & "',PAYAMT = " _
                                               & Me.TxtOTAmt.Value & ",PAYDATE='" & Me.DtDate.SetDateInSaveFormat() _
                                               & "',TDSAMT = " & Me.TxtOTds.Value _
                                               & " WHERE SRNO = " & TDETID, False, True, "")
                        End If

                    End If
                End If

                ' Every field from both modes is stored whichever mode ran. STYPE is 1 for salary,
                ' 2 for other, and 0 when neither is chosen. Each account id is the Val of its
                ' picker's last help value, so text that is not a number becomes 0. SJVID holds
                ' CSRNO, which is the deduction row in salary mode and the single row in other
                ' mode. SJVID1 holds the additions row. Either is 0 when no row was created.
                DBQuery(structY.Con, "UPDATE CBOOK SET STYPE = " & IIf(Me.RdSal.Checked, 1, IIf(Me.RdOth.Checked, 2, 0)) & ",OTDSID = " _
                        & Val(Me.TxtOTdsA.HelpValues(Me.TxtOTdsA.HelpValues.Length - 1)) & ",STDSID = " _
                        & Val(Me.TxtSTDSA.HelpValues(Me.TxtSTDSA.HelpValues.Length - 1)) & ",SPFID = " _
                        & Val(Me.TxtSPFA.HelpValues(Me.TxtSPFA.HelpValues.Length - 1)) & ",SPTID = " _
                        & Val(Me.TxtSPTA.HelpValues(Me.TxtSPTA.HelpValues.Length - 1)) & ",SOTHID = " _
                        & Val(Me.TxtSOthA.HelpValues(Me.TxtSOthA.HelpValues.Length - 1)) & ",SAMT = " _
                        & Me.TxtSTAmt.Value & ",STDS = " _
                        & Me.TxtSTds.Value & ",SPF = " _
                        & Me.TxtSpf.Value & ",SPT = " _
                        & Me.TxtSpt.Value & ",SOTH = " _
                        & Me.TxtSOth.Value & ",SNET = " _
                        & Me.TxtSNet.Value & ",OAMT = " _
                        & Me.TxtOTAmt.Value & ",OTDS = " _
                        & Me.TxtOTds.Value & ",ONET = " _
                        & Me.TxtONet.Value & ",OSECT = '" _
                        & Replace(Me.CboSect.Text, "'", "''") & "',SADD1ID = " _
                        & Val(Me.TxtSAdd1A.HelpValues(Me.TxtSAdd1A.HelpValues.Length - 1)) & ",SADD2ID = " _
                        & Val(Me.TxtSAdd2A.HelpValues(Me.TxtSAdd2A.HelpValues.Length - 1)) & ",SADD1 = " _
                        & Me.TxtSAdd1.Value & ",SADD2 = " _
                        & Me.TxtSAdd2.Value & ",SJVID = " _
                        & CSRNO & ",SJVID1 = " _
                        & CSRNO1 _
                        & " WHERE [SRNO] = " & Me.CBookID, False, True, "")

                ' This stores the TDSDET link, or 0 when no TDS was entered, so a later save can
                ' find the row again.
                DBQuery(structY.Con, "UPDATE CBOOK SET TDETID = " _
                        & TDETID _
                        & " WHERE [SRNO] = " & Me.CBookID, False, True, "")

                DBQuery(structY.Con, "UPDATE CBOOK SET SSECT = '" _
                      & Replace(Me.CboSSect.Text, "'", "''") & "'" _
                      & " WHERE [SRNO] = " & Me.CBookID, False, True, "")

                ' The TDS rate is stored separately and is not used in any of the amounts computed
                ' above.
                DBQuery(structY.Con, "UPDATE CBook SET TRATE = " & Me.TxtTdsRate.Value & " WHERE [SRNO] = " & Me.CBookID, False, True, "")
            End If
        Catch
            ' Any exception stops the remaining statements and is shown as a critical message box
            ' instead of being rethrown.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
End Namespace
