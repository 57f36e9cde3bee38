' Loads one row of the Party table into the controls of the party entry form, identified by SRNO.
' The ID comes from the ledger grid's current row unless InvFlag is set, and the query runs on
' StructParty.Con, or on a caller-supplied connection with an ID parsed from ComboBox2. Columns
' are read from one OleDbDataReader in small Try groups, so a missing column or bad value stops
' only its own group. Opening balance, TDS posting mode and some cheque fields come from the
' BALANCE table through Tool.GetValue on Tool.structY.Con. The delimited BANKDET text is then
' expanded into the bank grid.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class Party
    Inherits Form

    ''' <summary>
    ''' With OthCon left as Nothing the record number is PartyID and the party connection is used;
    ''' with a connection passed in, the number is Val of ComboBox2's text from character 104
    ''' onward, so text whose 104th character starts "57 ..." selects SRNO 57.
    ''' </summary>
    Private Sub ShowRecord(Optional ByRef OthCon As OleDbConnection = Nothing)
        ' Both start as Nothing so the outer Catch can hand whatever was created to
        ' Tool.DisposeCmd.
        Dim Cmd As OleDbCommand = Nothing
        Dim DR As OleDbDataReader = Nothing
        Try

            ' When InvFlag is True, PartyID is not read from the grid and keeps whatever value it
            ' already holds.
            If InvFlag = False Then _
                PartyID = DgLedger.CurrentRow.Cells(DgSRNO.Name).Value

            ' An ID of zero or below skips the query entirely, but the button handling after this
            ' block still runs.
            If PartyID > 0 Then
                If IsNothing(OthCon) = True Then _
                    Cmd = New OleDbCommand("SELECT * FROM Party WHERE SRNO=" & PartyID, StructParty.Con) _
                Else _
                    Cmd = New OleDbCommand("SELECT * FROM Party WHERE SRNO=" & Val(Mid(ComboBox2.Text, 104)), OthCon)

                DR = Cmd.ExecuteReader
                ' Read moves onto the first row. HasRows is True when the query returned any row;
                ' if it returned none, ClearText empties the entry panel instead of leaving the
                ' previous party's values.
                DR.Read()

                If DR.HasRows Then
                    Try
                        ' set Value for OldAccNAME
                        OldAccNAME = DR("NAME").ToString.Trim
                        ' TYPE is stored one-based, and the combo index is zero-based, so TYPE 1
                        ' becomes index 0 here and on the combo below.
                        OldPType = DR("TYPE") - 1
                        OldGSTNo = DR("GSTNO").ToString.Trim
                    Catch
                    End Try
                    ' These reads sit outside any inner Try, so a failure here jumps to the outer
                    ' Catch and no later field is filled.
                    TxtAccNAME.Text = DR("NAME")
                    CboPType.SelectedIndex = DR("TYPE") - 1
                    TxtCHNO.Text = DR("CHNO").ToString.Trim
                    TxtDbSch.SetHelpValue(DR("DBSIDE"))
                    TxtCrSch.SetHelpValue(DR("CRSIDE"))
                    TxtPERSON.Text = DR("PERSON").ToString
                    TxtADD1.Text = DR("ADD1").ToString
                    TxtADD2.Text = DR("ADD2").ToString
                    TxtAREA.Text = DR("AREA").ToString
                    cbocity.Text = DR("CITY").ToString
                    TxtPIN.Text = DR("PIN").ToString
                    TxtPHONE.Text = DR("PHONE").ToString
                    TxtFAX.Text = DR("FAX").ToString
                    TxtTELEX.Text = DR("TELEX").ToString
                    TxtPAGER.Text = DR("PAGER").ToString
                    TxtEMAIL.Text = DR("EMAIL").ToString
                    txtPAN.Text = DR("PANO").ToString
                    DtSTDT.SetDateInShowFormat(DR("STDT").ToString)
                    TxtSTNO.Text = DR("STNO").ToString
                    TxtREGKEY.Text = DR("REGKEY").ToString
                    DtCSTDT.SetDateInShowFormat(DR("CSTDT").ToString)
                    TxtCSTNO.Text = DR("CSTNO").ToString
                    TxtACTKEY.Text = DR("ACTKEY").ToString
                    TxtREMARK.Text = DR("REMARK").ToString
                    ' These are read as text, so a null gives an empty value instead of leaving
                    ' the previous record's text.
                    Try
                        TxtLength.Text = DR("CHQPAD").ToString
                        DtExcise.SetDateInShowFormat(DR("EXCISEDT").ToString)
                        TxtExciseNo.Text = DR("EXCISENO").ToString
                        DtServTax.SetDateInShowFormat(DR("SERVTAXDT").ToString)
                        TxtServTaxNo.Text = DR("SERVTAXNO").ToString
                        TxtBranch.Text = DR("BRANCH").ToString
                    Catch
                    End Try
                    Try
                        txtbuildno.Text = DR("BUILDNO").ToString
                        txtstdcd.Text = DR("STDCODE").ToString
                        ' Only the exact text "Y" selects index 1; any other value, including an
                        ' empty one, selects index 0.
                        cboIsClose.SelectedIndex = IIf(DR("ISCLOSE").ToString = "Y", 1, 0)
                        txtCloseYr.Text = DR("CLOSEYR").ToString
                        TxtTAN.Text = DR("TAN").ToString
                        ' The second year box is one past the close year, so a close year of 2020
                        ' shows 2021 here.
                        txtCloseYr1.Text = txtCloseYr.Value + 1
                    Catch
                    End Try

                    ' For the common master the D1 to D5 and TDS columns are not read, so those
                    ' controls keep whatever they already held.
                    If OptionFlag <> COMMONMASTER Then
                        Try
                            txtESrNo.Text = DR("D1").ToString()
                            txtVSrNo.Text = DR("D2").ToString()
                            txtDOSPartyID.Text = DR("D3").ToString()
                            txtASrno.Text = DR("D4").ToString.Trim
                            txtGSrno.Text = DR("D5").ToString.Trim
                        Catch
                        End Try

                        Try
                            ChkTDS.Checked = IIf(Val(DR("TTYPE").ToString) = 1, True, False)
                            ChkSTDS.Checked = IIf(Val(DR("STDS").ToString) = 1, True, False)
                            ' Section and monthly TDS are filled only when STDS is 1; otherwise
                            ' both are blanked and the help value is reset to 0, and a section of
                            ' 0 is shown as empty text.
                            If Val(DR("STDS").ToString) = 1 Then
                                TxtMonTDS.Text = DR("TMON").ToString
                                TxtSSect.SetHelpValue(Val(DR("TSSECT").ToString))
                                If Val(DR("TSSECT").ToString) = 0 Then _
                                    TxtSSect.Text = ""
                            Else
                                TxtMonTDS.Text = ""
                                TxtSSect.Text = "" : TxtSSect.SetHelpValue(0)
                            End If

                            ChkOTDS.Checked = IIf(Val(DR("OTDS").ToString) = 1, True, False)
                            If Val(DR("OTDS").ToString) = 1 Then
                                TxtTdsRate.Text = DR("TRATE").ToString
                                TxtOSect.SetHelpValue(Val(DR("TSECT").ToString))
                                If Val(DR("TSECT").ToString) = 0 Then _
                                    TxtOSect.Text = ""
                                ' The account lookup has its own Try so a failure blanks only this
                                ' box and keeps the rate and section already set.
                                Try
                                    txtOTDSAc.SetHelpValue(Val(DR("OTDSAC").ToString))
                                Catch
                                    txtOTDSAc.Text = ""
                                End Try
                            Else
                                TxtTdsRate.Text = ""
                                TxtOSect.Text = "" : TxtOSect.SetHelpValue(0)
                                txtOTDSAc.Text = "" : txtOTDSAc.SetHelpValue(0)
                            End If
                        Catch
                        End Try

                    End If

                    Try
                        ' Val of an empty or null column gives 0, so a missing BLOASST selects the
                        ' first entry.
                        cboBloAss.SelectedIndex = Val(DR("BLOASST").ToString)
                        cboRat.Text = DR("DEPRATE").ToString
                    Catch
                    End Try

                    Try
                        CboState.Text = DR("STATE").ToString
                        TxtCustID.Text = DR("CUSTID").ToString
                        TxtGSTIN.Text = DR("GSTNO").ToString
                    Catch
                    End Try
                    Try
                        ' A null or out-of-range GREGID lands in the Catch and falls back to index
                        ' 0.
                        CboGRegType.SelectedIndex = DR("GREGID")
                    Catch
                        CboGRegType.SelectedIndex = 0
                    End Try
                    Try
                        ' The sign of OPBAL picks debit or credit and the box shows the magnitude:
                        ' -2500 shows 2500 with index 1 (CR), and a zero balance also selects CR.
                        Dim TmpO As Double = Tool.GetValue(Tool.structY.Con, "SELECT OPBAL FROM BALANCE WHERE SRNO = " & PartyID)
                        TxtOPBAL.Text = Math.Abs(TmpO)
                        CboBType.SelectedIndex = IIf(TmpO > 0, 0, 1) 'DB CR

                        Dim TmpDT As String = Tool.GetValue(Tool.structY.Con, "SELECT OPDATE FROM BALANCE WHERE SRNO=" & PartyID)
                        DtDate.SetDateInShowFormat(TmpDT)

                        Try
                            ' This runs after the Party columns were loaded, so when the group
                            ' type is 2 the BALANCE values for CHNO, CHQPAD and CUSTID overwrite
                            ' the ones set from Party.
                            If Tool.CompArr(Tool.CNGRPTYPE) = 2 Then
                                TxtCHNO.Text = Tool.GetValue(Tool.structY.Con, "SELECT CHNO FROM BALANCE WHERE SRNO=" & PartyID)
                                TxtLength.Text = Tool.GetValue(Tool.structY.Con, "SELECT CHQPAD FROM BALANCE WHERE SRNO=" & PartyID)
                                TxtCustID.Text = Tool.GetValue(Tool.structY.Con, "SELECT CUSTID FROM BALANCE WHERE SRNO=" & PartyID)
                            End If
                        Catch
                        End Try

                    Catch
                    End Try

                    Try
                        cboCountry.Text = DR("COUNTRY").ToString.Trim
                        ' A blank country is shown as "India".
                        If cboCountry.Text.Trim = "" Then _
                            cboCountry.Text = "India"
                    Catch
                    End Try

                    Try
                        ChkViewCS.Checked = IIf(DR("viewcs").ToString = "Y", True, False)
                        ' The agent is cleared first so that an AGENT of zero or below leaves the
                        ' box empty instead of showing the previous party's agent.
                        TxtAgentNm.Text = "" : TxtAgentNm.SetHelpValue(0)
                        If DR("AGENT") > 0 Then _
                            TxtAgentNm.SetHelpValue(DR("AGENT"))
                    Catch
                    End Try
                    Try
                        TxtCOMMRT.Text = DR("COMMRT").ToString
                    Catch
                    End Try

                    Try
                        txtIFSC.Text = DR("BIFSCD").ToString.Trim
                    Catch
                    End Try
                    Try
                        TxtDueDay.Text = DR("DUEDAY")
                    Catch
                    End Try

                    Try
                        TxtTranDet.Text = DR("TRANSDET").ToString.Trim
                        Try
                            ' KM shares this inner Try with TRANSID, so a failure while testing
                            ' TRANSID also leaves KM unset.
                            If DR("TRANSID") > 0 Then _
                                CboTransId.Text = DR("TRANSID")
                            txtKM.Text = DR("KM")
                        Catch
                        End Try
                    Catch
                    End Try
                    Try
                        ' A missing or unconvertible DISCRATE shows 0.
                        txtDiscount.Text = DR("DISCRATE")
                    Catch
                        txtDiscount.Text = 0
                    End Try
                    Try
                        cboExType.SelectedIndex = Val(DR("EXTYPE").ToString.Trim)
                    Catch
                    End Try
                    Try
                        TxtCVLimit.Text = DR("CVLIMIT").ToString
                    Catch
                    End Try

                    Try
                        txtPCode.Text = DR("PCODE").ToString.Trim
                    Catch
                    End Try

                    Try
                        DtGST.SetDateInShowFormat(DR("DTGST").ToString)
                    Catch
                    End Try

                    Try
                        txtShortNm.Text = DR("SHORTNM").ToString.Trim
                    Catch
                    End Try

                    Try
                        TxtPGroup.Text = DR("PGROUP").ToString.Trim
                        GgroupId = DR("PGROUPID")
                    Catch
                    End Try
                    Try
                        ChkNtViewSInv.Checked = IIf(DR("NTVIEWSINV") = "Y", True, False)
                    Catch
                    End Try

                    Try
                        DtGSTClose.SetDateInShowFormat(DR("DTGSTCL").ToString)
                    Catch
                    End Try

                    Try
                        ' The shipping address columns are read only when Tool.CurrYear is 2023 or
                        ' later; for earlier years these boxes are left as they were.
                        If Tool.CurrYear >= 2023 Then
                            txtSbuildno.Text = DR("SBUILDNO").ToString.Trim
                            TxtSADD1.Text = DR("SBUILDNM").ToString.Trim
                            TxtSADD2.Text = DR("SROAD").ToString.Trim
                            TxtSAREA.Text = DR("SAREA").ToString.Trim
                            cboScity.Text = DR("SCITY").ToString.Trim
                            TxtSPIN.Text = DR("SPIN").ToString.Trim
                            CboSState.Text = DR("SSTATE").ToString.Trim
                            TxtSGSTIN.Text = DR("SGSTNO").ToString.Trim
                        End If
                    Catch
                    End Try

                    Try
                        TxtUdymRegNo.Text = DR("UDYMREGNO").ToString.Trim
                    Catch
                    End Try

                    ' These two groups are read only when one of the four Tool flags is set, and
                    ' each has its own Try so a failure in one leaves the other filled.
                    If Tool.IsGARROLINFlag = True Or Tool.IsGARROLINCall = True Or Tool.IsGARROLINAccountant = True Or Tool.IsVelvetiaCall = True Then
                        Try
                            TxtEAIYear.Text = DR("EAYEAR")
                            DtEAIdate.SetDateInShowFormat(DR("EADATE"))
                            CboEAIType.Text = DR("EAITYPE")
                            TxtEALanCount.Text = DR("EALANCOUNT")
                            TxtEARenewFrom.Text = DR("EARENEWFROM")
                        Catch
                        End Try
                        Try
                            TxtEGIYear.Text = DR("EGYEAR")
                            DtEGIdate.SetDateInShowFormat(DR("EGDATE"))
                            CboEGIType.Text = DR("EGITYPE")
                            TxtEGLanCount.Text = DR("EGLANCOUNT")
                            TxtEGRenewFrom.Text = DR("EGRENEWFROM")
                        Catch
                        End Try
                    End If

                    Try
                        Dim TmpTdsAt As Object = Tool.GetValue(Tool.structY.Con, "SELECT AUTOTDSAT FROM BALANCE WHERE SRNO = " & PartyID)
                        ' "CP" checks RdTdsChqPay and "PE" checks RdTdsPurcExp; any other value
                        ' unchecks both so neither mode is preselected.
                        Select Case TmpTdsAt
                            Case "CP"
                                RdTdsPurcExp.Checked = False
                                RdTdsChqPay.Checked = True
                            Case "PE"
                                RdTdsPurcExp.Checked = True
                                RdTdsChqPay.Checked = False
                            Case Else
                                RdTdsChqPay.Checked = False
                                RdTdsPurcExp.Checked = False
                        End Select

                        ' Shares the Try with the BALANCE lookup, so if that lookup throws, the
                        ' cheque template is not set either.
                        CboChqTemplete.Text = DR("CHQTMPL").ToString.Trim
                    Catch
                    End Try
                    ' BANKDET holds one bank entry per "^"-separated segment. Each segment is
                    ' parsed by GetPartyBankdet, elements 1 to 5 of the result fill the grid's
                    ' columns, and an entry whose element 1 is empty adds no row. The grid is
                    ' cleared first so rows from the previous party do not remain.
                    Dim BankStrArray() As String = Split(DR("BANKDET").ToString, "^")
                    DgBankAcc.Rows.Clear()
                    For i As Integer = 0 To BankStrArray.Length - 1
                        Dim BankDetArray() As String = GetPartyBankdet(BankStrArray(i))
                        If Len(BankDetArray(1)) > 0 Then
                            DgBankAcc.Rows.Add(1)
                            DgBankAcc.Item("DgBBanknm", DgBankAcc.RowCount - 1).Value = BankDetArray(1)
                            DgBankAcc.Item("DgBBranch", DgBankAcc.RowCount - 1).Value = BankDetArray(2)
                            DgBankAcc.Item("DGBIFSC", DgBankAcc.RowCount - 1).Value = BankDetArray(3)
                            DgBankAcc.Item("DgBAcNo", DgBankAcc.RowCount - 1).Value = BankDetArray(4)
                            DgBankAcc.Item("DgBAcType", DgBankAcc.RowCount - 1).Value = BankDetArray(5)
                        End If
                    Next
                Else
                    Tool.ClearText(Me, pnlEntry)
                End If
                ' Reached only on the success path; the outer Catch releases the command and
                ' reader when something fails earlier.
                Tool.DisposeCmd(Cmd, DR)
            End If
            ' Back and Save are hidden only for the default connection; when another connection is
            ' passed in, their visibility is left unchanged.
            If IsNothing(OthCon) = True Then
                BtnBack.Visible = False
                Btnsave.Visible = False
            End If
        Catch
            ' Any error not caught by an inner Try ends the load here with a message, leaving
            ' controls filled up to the failing step.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Tool.DisposeCmd(Cmd, DR)
        End Try
    End Sub

End Class
End Namespace
