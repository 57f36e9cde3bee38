Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports mySWTOOL.melraRel.Mydate1
Imports myGTOOL.MyFastReport
Imports mySWTOOL.melraRel.Mypassword1
Imports mySWTOOL.melraRel.ToolModule
Imports mySWTOOL.melraRel
Imports System.IO.StringReader
Imports System.IO.StringWriter
Imports System.Xml.XPath
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Imports myGTOOL.DateModule


Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    Private Function SaveBBook() As Boolean
        Dim oldParty As Integer = 0
        Dim tmpB As Boolean = False

        If (QuickEntry) Then
            If (txtBanke.Text.Trim() = "") Then
                MsgBox("PLEASE SELECT BANK FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                txtBanke.Focus()
                Return False
            End If
            BankID = txtBanke.HelpValues(txtBanke.DbFieldNames.Length - 1)
            LblAccName.Text = txtBanke.Text
            CboBank.Text = txtBanke.Text
        End If

        Dim indx As Integer = DateModule.Month(DtDate.Text)
        If indx >= 1 And indx <= 12 Then
            If OptionFlag = Transactions.BPAYSLIP_CRECEIVED Then
                If LockSetupArr(indx, 1) = 1 Then
                    MsgBox("You can not insert record in this month !", MsgBoxStyle.Information)
                    Return False
                End If
            ElseIf OptionFlag = Transactions.BCHEQUE_CPAID Then
                If LockSetupArr(indx, 2) = 1 Then
                    MsgBox("You can not insert record in this month !", MsgBoxStyle.Information)
                    Return False
                End If
            End If
        End If

        Try
            If CboParty.Text.Trim = "" And OptionFlag = Transactions.BPAYSLIP_CRECEIVED Then
                MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                CboParty.Focus()
                Return False
            End If

            If CboExec.Text.Trim = "" And (IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall) Then
                MsgBox("PLEASE SELECT EXECUTIVE FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                CboExec.Focus()
                Return False
            End If


            If (CboParty.Text.Trim() = "" And TxtAMOUNT.Value() <> 0 And OptionFlag = Transactions.BCHEQUE_CPAID) Then
                MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                CboParty.Focus()
                Return False
            End If

            If CheckBbook() Then
                If DtDate.IsBlankDate("", False) Then
                    MsgBox("PLEASE ENTER TRANSACTION DATE !", MsgBoxStyle.Information, "ERROR")
                    DtDate.Focus()
                    Return False
                End If
                If IsValidDate(DtDate.Text, "01/04/" & Tool.CurrYear, "31/03/" & Tool.CurrYear + 1) = False Then
                    DtDate.Focus()
                    Return False
                End If

                If (TxtAMOUNT.Value() = 0 And OptionFlag = Transactions.BPAYSLIP_CRECEIVED) Then
                    MsgBox("PLEASE ENTER AMOUNT !", MsgBoxStyle.Information, "ERROR")
                    TxtAMOUNT.Focus()
                    Return False
                End If


                'CHECK FOR CANCELLED CHEQUE
                If OptionFlag = Transactions.BCHEQUE_CPAID Then
                    If PartyID > 0 And TxtAMOUNT.Value() = 0 And TxtCHQNO.Text.Trim <> "" Then
                        If Not (MsgBox("Party is selected but amouunt is zero !" & vbCrLf & "Do you wish to make it Cancelled Cheque ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                            CboParty.Focus()
                            Return False
                        End If
                    ElseIf PartyID = 0 And TxtAMOUNT.Value() = 0 And TxtCHQNO.Text.Trim <> "" Then
                        If Not (MsgBox("Party is not selected and amouunt is zero !" & vbCrLf & "Do you wish to make it Cancelled Cheque ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                            CboParty.Focus()
                            Return False
                        End If
                    End If
                End If

                Dim bnkNm As String
                If Not ModifyFlag And Not InsertFlag Then
                    BBookID = GetNextId(structY.Con, "BBook", -1)
                    DBQuery(structY.Con, "INSERT INTO BBook (SRNO,BANK,FLG) VALUES (" & BBookID & "," & BankID & "," & OptionFlag & ")", True, True, " SRNO=" & BBookID)
                    AddCnt += 1
                    InsertFlag = True

                    If (OptionFlag = Transactions.BCHEQUE_CPAID And TxtCHQNO.Value() > 0) Then
                        If GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE CHNO = " & TxtCHQNO.Value() & " AND SRNO = " & BankID, True) > 0 Then
                            DBQuery(structC.Con, "UPDATE PARTY SET CHNO = CHNO + 1 WHERE SRNO = " & BankID, True, True, "")
                        End If
                        Try
                            If Tool.CompArr(Tool.CNGRPTYPE) = 2 Then
                                If GetValue(structY.Con, "SELECT SRNO FROM Balance WHERE CHNO = " & TxtCHQNO.Value() & " AND SRNO = " & BankID, False) > 0 Then
                                    DBQuery(structY.Con, "UPDATE Balance SET CHNO = CHNO + 1 WHERE SRNO = " & BankID, False, True, "")
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                Else
                    If ((OptionFlag = Transactions.BPAYSLIP_CRECEIVED) And (xBillId > 0)) Then
                        If xBillId > 0 Then
                            oldParty = GetValue(structY.Con, "SELECT PARTY FROM BBOOK WHERE SRNO = " & BBookID, True)
                            tmpB = True
                        End If
                    End If
                    BBookReverseEff()
                End If


                DBQuery(structY.Con, "UPDATE BBook SET [DATE] = '" & DtDate.SetDateInSaveFormat() & "',[ADATE] = '" & DtADate.SetDateInSaveFormat() & "',[CHQNO] = '" & SqlStr(TxtCHQNO.Text.Trim()) &
                                "',[PARTY] = " & PartyID & ",[TYPE] = " & PType & " ,[PARTYNM] = '" & SqlStr(CboParty.Text) &
                                "',[PARTYPTY] = '" & SqlStr(PTypeStr) & "',[PAMOUNT] = " & TxtAMOUNT.Value() & ",[AMOUNT] = " & IIf(OptionFlag = Transactions.BCHEQUE_CPAID, -1, 1) * TxtAMOUNT.Value() &
                                ",[SLIPNO] = '" & SqlStr(TxtSLIPNO.Text.Trim) & "'," & "[OBANK] = '" & SqlStr(TxtOBANK.Text.Trim) & "',[OCITY] = '" & SqlStr(cboOcity.Text.Trim()) & "'," &
                                "[REMARK] = '" & SqlStr(TxtREMARK.Text.Trim) & "', [CHQTYPEstr] = '" & SqlStr(CboChqType.Text) & "', [CHQTYPE] = " & CboChqType.SelectedIndex + 1 &
                                " WHERE [SRNO] = " & BBookID, True, True, "")

                DBQuery(structY.Con, "UPDATE BBook SET CHLENT = '" & IIf(ChkChlEnt.Checked, "Y", "N") & "', CHNO = '" & SqlStr(TxtChNo.Text) &
                                     "', CHDATE = '" & DtChDate.SetDateInSaveFormat() &
                                     "', CHAMT = " & TxtChAmt.Value() &
                                     ",BSRCD = '" & SqlStr(TxtBsrCd.Text) &
                                     "' WHERE [SRNO] = " & BBookID, False, True, "")

                If ChkChlEnt.Checked Then
                    DBQuery(structY.Con, "UPDATE TDSDET SET CHNO = '" & SqlStr(TxtChNo.Text.Trim()) & "',CHDATE = '" & DtChDate.SetDateInSaveFormat &
                                         "',BSRCD = '" & SqlStr(TxtBsrCd.Text) &
                                         "',CHQNO = '" & SqlStr(TxtCHQNO.Text) & "',CHQDATE = '" & DtDate.SetDateInSaveFormat() &
                                         "',BNAME = '" & SqlStr(CboBank.Text) & "',BANKID = " & CboBank.HelpValues(CboBank.HelpValues.Length - 1) &
                                         ",BBRANCH = '" & SqlStr(GetValue(structC.Con, "SELECT BRANCH FROM PARTY WHERE SRNO = " & BankID, True)) & "' WHERE LINK = " & BBookID, False, True, "")
                End If
                DBQuery(structY.Con, "UPDATE BBook SET ADVFLAG = '" & IIf(ChkAdvance.Checked, "Y", "N") & "' WHERE [SRNO] = " & BBookID, False, True, "")
                DBQuery(structY.Con, "UPDATE BBook SET EXPFLAG = '" & IIf(chkExpDet.Checked, "Y", "N") & "' WHERE [SRNO] = " & BBookID, False, True, "")
                Try
                    DBQuery(structY.Con, "UPDATE BBOOK SET CMONTH = " & GetMon(DtDate.Text, False) & " WHERE [SRNO] = " & BBookID, False, True, "")
                Catch : End Try

                'RCPTNO1
                bnkNm = GetValue(structY.Con, "SELECT RCPTNO1 FROM BBOOK WHERE [SRNO] = " & BBookID, True)
                Dim resCnt As Integer
                If bnkNm.Trim() = "" Then
                    resCnt = 0 : resCnt = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM BBOOK WHERE DATE = '" & DtDate.SetDateInSaveFormat() & "' AND RCPTNO1 <> '' AND FLG = " & OptionFlag, True)) + 1
                    bnkNm = "C"
                    If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                        bnkNm &= "/" & Mid(CboExec.Text, 1, 1) & "/" & UCase(Mid(DtDate.GetMonStr(""), 1, 3)) & "/" & DtDate.GetDay("") & "/" & Padl(resCnt, 2, "0"c)
                    Else
                        bnkNm &= "/" & UCase(Mid(DtDate.GetMonStr(""), 1, 3)) & "/" & DtDate.GetDay("") & "/" & Padl(resCnt, 2, "0"c)
                    End If
                    DBQuery(structY.Con, "UPDATE BBOOK SET RCPTNO1 = '" & SqlStr(bnkNm) & "' WHERE [SRNO] = " & BBookID, False, True, "")
                End If

                If (IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall) Then
                    DBQuery(structY.Con, "UPDATE BBook SET EXECNM = '" & SqlStr(CboExec.Text) & "' WHERE [SRNO] = " & BBookID, False, True, "")
                    DBQuery(structY.Con, "UPDATE BBook SET [DSCQTY] = " & Val(txtDSCQtyx.Text) & " WHERE [SRNO] = " & BBookID, False, True, "")
                    UpdtPaymentDetails(BBookID, 2015)
                End If
                DBQuery(structY.Con, "UPDATE BBOOK SET EXTYPE = " & CboEXType.SelectedIndex & ",BTYPE = " & CboBTYPE.SelectedIndex & " WHERE SRNO=" & BBookID, False, True, "")

                Dim dar As Object = Nothing
                Dim sLed As Integer = 0, sBank As Integer = 0
                If (ChkInterBank.Checked And TxtBank1.Text.Trim <> "") Then
                    Dim tpLed As Integer = IIf(OptionFlag = Transactions.BPAYSLIP_CRECEIVED, Transactions.BCHEQUE_CPAID, Transactions.BPAYSLIP_CRECEIVED)
                    sBank = TxtBank1.HelpValues(TxtBank1.HelpValues.Length - 1)
                    sLed = GetNextId(structY.Con, "BBook", -1)
                    DBQuery(structY.Con, "INSERT INTO BBook (SRNO,BANK,FLG,CHQNO) VALUES (" & sLed & "," & sBank & "," & tpLed & ",'" & SqlStr(TxtCHQNO.Text.Trim()) & "')", True, True, " SRNO=" & sLed)
                    DBQuery(structY.Con, "UPDATE BBook SET BLINK = " & BBookID & ",BANK1 = " & BankID & ",[DATE] = '" & DtDate.SetDateInSaveFormat & "',[ADATE] = '" & DtADate.SetDateInSaveFormat &
                                    "',[PARTY] = " & PartyID & ",[TYPE] = " & PType & " ,[PARTYNM] = '" & SqlStr(CboParty.Text) &
                                    "',[PARTYPTY] = '" & SqlStr(PTypeStr) & "',[PAMOUNT] = " & TxtAMOUNT.Value() & ",[AMOUNT] = " & IIf(tpLed = Transactions.BCHEQUE_CPAID, -1, 1) * TxtAMOUNT.Value() &
                                    ",[SLIPNO] = '" & SqlStr(TxtSLIPNO.Text.Trim) & "'," & "[OBANK] = '" & SqlStr(TxtOBANK.Text.Trim) & "',[OCITY] = '" & SqlStr(cboOcity.Text.Trim()) & "'," &
                                    "[REMARK] = '" & SqlStr(TxtREMARK.Text.Trim) & "', [CHQTYPEstr] = '" & SqlStr(CboChqType.Text) & "', [CHQTYPE] = " & CboChqType.SelectedIndex + 1 &
                                    " WHERE [SRNO] = " & sLed, False, True, "")

                    If (tpLed = Transactions.BCHEQUE_CPAID) Then
                        PostEntToBal(PartyID, Transactions.DEBIT, Transactions.ADDITION, TxtAMOUNT.Value())
                        PostEntToBal(sBank, Transactions.CREDIT, Transactions.ADDITION, TxtAMOUNT.Value())
                    Else
                        PostEntToBal(PartyID, Transactions.CREDIT, Transactions.ADDITION, TxtAMOUNT.Value())
                        PostEntToBal(sBank, Transactions.DEBIT, Transactions.ADDITION, TxtAMOUNT.Value())
                    End If
                    dar = New Object(9) {}
                    dar(Transactions.LDATE) = DtDate.SetDateInSaveFormat
                    dar(Transactions.LADATE) = DtADate.SetDateInSaveFormat
                    dar(Transactions.LDBACC) = IIf(tpLed = Transactions.BCHEQUE_CPAID, PartyID, sBank)
                    dar(Transactions.LAMNT) = TxtAMOUNT.Value()
                    dar(Transactions.LREFNO) = TxtCHQNO.Text.Trim()
                    dar(Transactions.LCRACC) = IIf(tpLed = Transactions.BCHEQUE_CPAID, sBank, PartyID)
                    dar(Transactions.LREMARK) = TxtREMARK.Text.Trim()
                    dar(Transactions.LLINK) = sLed
                    PostToLedg(dar, False, Transactions.L_BANK)
                End If

                DBQuery(structY.Con, "UPDATE BBook SET BLINK = " & sLed & ",BANK1 = " & sBank & " WHERE SRNO = " & BBookID, False, True, "")
                DBQuery(structY.Con, "UPDATE BBOOK SET IBANKNM = '" & SqlStr(IIf(sBank > 0, TxtBank1.Text, "")) & "' WHERE SRNO=" & BBookID, False, True, "")

                If (PartyID > 0) Then
                    UpdtTDSDetail()
                    If OptionFlag = Transactions.BCHEQUE_CPAID Then
                        PostEntToBal(PartyID, Transactions.DEBIT, Transactions.ADDITION, TxtAMOUNT.Value())
                        PostEntToBal(BankID, Transactions.CREDIT, Transactions.ADDITION, TxtAMOUNT.Value())
                    Else
                        PostEntToBal(PartyID, Transactions.CREDIT, Transactions.ADDITION, TxtAMOUNT.Value())
                        PostEntToBal(BankID, Transactions.DEBIT, Transactions.ADDITION, TxtAMOUNT.Value())
                    End If
                    dar = New Object(9) {}
                    dar(Transactions.LDATE) = DtDate.SetDateInSaveFormat
                    dar(Transactions.LADATE) = DtADate.SetDateInSaveFormat
                    dar(Transactions.LDBACC) = IIf(OptionFlag = Transactions.BCHEQUE_CPAID, PartyID, BankID)
                    dar(Transactions.LAMNT) = TxtAMOUNT.Value()
                    dar(Transactions.LREFNO) = TxtCHQNO.Text.Trim()
                    dar(Transactions.LCRACC) = IIf(OptionFlag = Transactions.BCHEQUE_CPAID, BankID, PartyID)
                    dar(Transactions.LREMARK) = TxtREMARK.Text.Trim()
                    dar(Transactions.LLINK) = BBookID
                    PostToLedg(dar, False, Transactions.L_BANK)
                    If (PType = Transactions.T_CASH) Then
                        Dim cbkId As Integer = GetNextId(structY.Con, "CBook", -1)
                        DBQuery(structY.Con, "INSERT INTO CBook (SRNO,BANK,FLG) VALUES (" & cbkId & "," & PartyID & "," & IIf(OptionFlag = Transactions.BPAYSLIP_CRECEIVED, Transactions.H_BCHEQUE_CPAID, Transactions.H_BPAYSLIP_CRECEIVED) & ")", True, True, " SRNO=" & cbkId)
                        DBQuery(structY.Con, "UPDATE CBook SET [DATE] = '" & DtDate.SetDateInSaveFormat & "',[ADATE] = '" & DtADate.SetDateInSaveFormat &
                                       "',[CHQNO] = 'B" & BBookID & "',[PARTY] = " & BankID & ",[TYPE] = " & PType & " ,[PARTYNM] = '" & SqlStr(CboBank.Text) &
                                       "',[PARTYPTY] = '" & Transactions.T_BANK & "'," &
                                       "[PAMOUNT] = " & TxtAMOUNT.Value() & ",[AMOUNT] = " & IIf(OptionFlag = Transactions.BPAYSLIP_CRECEIVED, -1, 1) * TxtAMOUNT.Value() &
                                       ",[SLIPNO] = '" & SqlStr(TxtSLIPNO.Text.Trim) & "'," & "[OBANK] = '" & SqlStr(TxtOBANK.Text.Trim) & "',[OCITY] = '" & SqlStr(cboOcity.Text.Trim()) & "'," &
                                       "[REMARK] = '" & SqlStr(TxtREMARK.Text.Trim) & "'" & " WHERE [SRNO] = " & cbkId, True, True, "")
                    End If

                    If (tmpB) Then
                        If oldParty <> PartyID Then
                            If (xBillId > 0) Then
                                Dim parea As String = GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True)
                                Dim pct As String = GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True)
                                Dim tr As Integer = GetValue(structC.Con, "SELECT TRADACC FROM GSALE WHERE SRNO = " & xBillId, True)
                                Dim pr As Integer = GetValue(structC.Con, "SELECT PARTY FROM GSALE WHERE SRNO = " & xBillId, True)
                                Dim amt As Double = GetValue(structC.Con, "SELECT AMOUNT FROM GSALE WHERE SRNO = " & xBillId, True)
                                Dim bill As String = GetValue(structC.Con, "SELECT BILL FROM GSALE WHERE SRNO = " & xBillId, True)
                                Dim rmk As String = GetValue(structC.Con, "SELECT REMARK FROM GSALE WHERE SRNO = " & xBillId, True)
                                Dim rmk1 As String = GetValue(structC.Con, "SELECT REMARK1 FROM GSALE WHERE SRNO = " & xBillId, True)

                                PostEntToBal(pr, Transactions.DEBIT, Transactions.SUBTRACT, amt)
                                PostEntToBal(tr, Transactions.CREDIT, Transactions.SUBTRACT, amt)
                                LedgBackEff(Transactions.L_GSALE, xBillId)

                                DBQuery(structY.Con, "UPDATE GSALE SET [PARTY] = " & PartyID & ", [PARTYNM] = '" & SqlStr(CboParty.Text) & "', [PARTYAREA] = '" & SqlStr(parea) & "', [PARTYCT] = '" & SqlStr(pct) & "' WHERE [SRNO] = " & xBillId, True, True, "")
                                PostEntToBal(PartyID, Transactions.DEBIT, Transactions.ADDITION, amt)
                                PostEntToBal(tr, Transactions.CREDIT, Transactions.ADDITION, amt)
                                dar = New Object(9) {}
                                dar(Transactions.LDATE) = InvoiceDate.SetDateInSaveFormat
                                dar(Transactions.LADATE) = dar(Transactions.LDATE)
                                dar(Transactions.LDBACC) = PartyID
                                dar(Transactions.LAMNT) = amt
                                dar(Transactions.LREFNO) = bill
                                dar(Transactions.LCRACC) = tr
                                dar(Transactions.LREMARK) = rmk & " " & rmk1
                                dar(Transactions.LLINK) = xBillId
                                PostToLedg(dar, False, Transactions.L_GSALE)
                            End If
                        End If
                    End If
                End If
                AddNewHelpValue(TxtOBANK, Tool.BANKLIST)
                AddNewHelpValue(cboOcity, Tool.BANKBRANCHLIST)
            Else
                Return False
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
            Return False
        End Try
        Return True
    End Function

    Private Shared Function SqlStr(ByVal value As Object) As String
        If value Is Nothing Then Return ""
        Return Convert.ToString(value).Replace("'", "''")
    End Function

End Class
End Namespace
