Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports ValriLio.GstTool
Imports mygtool.ToolModule
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    Private Function SaveBill() As Boolean
        Try
            If CheckBill() Then ' CHECK BILL
                If Not ModifyFlag Then
                    If Not InsertFlag Then
                        PSTabID = GetNextId(structY.Con, PSTbName)
                        DBQuery(structY.Con, "INSERT INTO " & PSTbName & " (SRNO,STATUS,ENTFLAG,ALINK,BILL) VALUES (" & PSTabID & "," & NOCLR & "," & EntType & ",0," & "'" & TxtBILL.Text.Trim.Replace("'", "''") & "')", , , " SRNO=" & PSTabID)
                        InsertFlag = True
                    End If
                Else
                    'ADDED
                    PSReverseEff()
                    'ADDED UPTO
                    ModifyFlag = True
                End If
                Dim OPID As Integer = 0, SGSTIN As String
                If TxteOpName.Text.Trim <> "" Then OPID = TxteOpName.HelpValues(TxteOpName.HelpValues.Length - 1)
                SGSTIN = TxtSGSTIN.Text.Trim
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[BILL] = '" & TxtBILL.Text.Trim.Replace("'", "''") & "',[TRADACC] = " & TradAccId & ",[PARTY] = " & PartyID & ",[AGENT]=" & AgentID & ",[TRADENM] = '" & TxtTradAcNm.Text.Replace("'", "''") & "',[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',[PGSTNo] = '" & LblPGstNo.Text.Trim.Replace("'", "''") & "',[AGENTNM]='" & TxtAgentNm.Text.Replace("'", "''") & "',[PARTYAREA] = '" & Replace(GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True) & "", "'", "''") & "'," & "[PARTYCT] = '" & Replace(GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True) & "", "'", "''") & "'," & "[PSTATE] = '" & cboPplace.Text & "'," & "[BTYPE] = " & CboBTYPE.SelectedIndex & ",[BTYPESTR] = '" & CboBTYPE.Text & "'," & "[OPID] = " & OPID & ",[OPNAME] = '" & TxteOpName.Text.Replace("'", "''") & "',GOODSYN = " & CboGoodsYN.SelectedIndex & "," & "[INVCTYPE] = " & CboInvType.SelectedIndex + 1 & ", [INVCTYPESTR] = '" & CboInvType.Text & "', [OINVCTYPE] = '" & TxtOthInvc.Text.Replace("'", "''") & "'," & "[CATEGORY] = " & CboCategory.SelectedIndex + 1 & ",[ORDNO] = '" & TxtORDNO.Text.Trim.Replace("'", "''") & "',[ORDDT] = '" & DtORDDT.SetDateInSaveFormat & "'," & "[CHNO] = '" & TxtCHNO.Text.Trim.Replace("'", "''") & "',[CHDATE] = '" & DtCHDATE.SetDateInSaveFormat & "',[DUE] = '" & DtDue.SetDateInSaveFormat & "',TermsDays = " & TxtNDays.Value & "," & "[Transmod] = '" & TxtTransMod.Text.Trim.Replace("'", "''") & "',[DtSupply] = '" & DtSupply.SetDateInSaveFormat & "',[VehicleNo] = '" & TxtVehicleNo.Text.Replace("'", "''") & "'," & "[GROSSAMT] = " & TxtDISCV.Value & ",[DISCAMT] = " & TxtDISCA.Value & ",[AMTAFTDISC] = " & TxtAmtAftDisc.Value & ",[CGST] = " & TxtCGST.Value & ",[SGST] = " & TxtSGST.Value & "," & "[IGST] = " & TxtIGST.Value & ",[CESS] = " & TxtRCESS.Value & ",[RNDOFF] = " & TxtRNDOFF.Value & ",[AMOUNT] = " & TxtAMOUNT.Value & ",[REMARK] = '" & TxtREMARK1.Text.Trim.Replace("'", "''") & "'," & "[SHIPDET] = '" & IIf(ChkShipAddr.Checked, "Y", "N") & "',[SPARTY]=" & SPartyID & ",[SPARTYNM] = '" & TxtSPartyNm.Text.Replace("'", "''") & "',[SGSTNo] = '" & SGSTIN.Replace("'", "''") & "'," & "[SBUILDNO] = '" & txtSbuildno.Text.Replace("'", "''") & "',[SBUILDNM]='" & TxtSADD1.Text.Trim.Replace("'", "''") & "',[SROAD]='" & TxtSADD2.Text.Trim.Replace("'", "''") & "'," & "[SAREA]='" & TxtSAREA.Text.Trim.Replace("'", "''") & "',[SCITY]='" & cboScity.Text.Trim.Replace("'", "''") & "',[SPIN]='" & TxtSPIN.Text.Trim.Replace("'", "''") & "'," & "[SSTATE]='" & CboSState.Text.Trim & "',EXDATE = '" & DtExp.SetDateInSaveFormat & "',EXNO = '" & TxtExpNo.Text.Trim.Replace("'", "''") & "',EXFORMAT = '" & CboExpFormat.Text & "'," & "[GSTRATE] = " & TxtGSTRate1.Value & ",EREFNO='" & TxtERefNo.Text.Replace("'", "''") & "',ERDATE = '" & SetDateInSaveFormat(DtERDate.Text) & "'" & " WHERE [SRNO] = " & PSTabID, True, True)

                If EntType = 1 And PSTbName = "GSALE" Then 'FOR MODULE ENTRY
                    Try
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET BILLN=" & Val(TxtBILL.Text) & " WHERE [SRNO] = " & PSTabID, , True)
                    Catch
                    End Try
                End If
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET PREBILLPOST='" & txtFinalBillNo.Text.Trim.Replace("'", "''") & "' WHERE [SRNO] = " & PSTabID, , True)
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET CMONTH = " & GetMon(DtDATE.Text) & ",TRADACTYPE = " & TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 2) & " WHERE SRNO = " & PSTabID, , True)
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [TRADETYPE] = " & TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 2) & ",[PARTYTYPE] = " & PartyTypeID & " WHERE [SRNO] = " & PSTabID, True, True)
                If CboInvType.SelectedIndex = 2 Or CboInvType.SelectedIndex = 3 Then DBQuery(structY.Con, "UPDATE " & PSTbName & " SET EXFORMAT = '" & IIf(CboExpFormat.SelectedIndex = 1, "WOPAY", "WPAY") & "' WHERE [SRNO] = " & PSTabID, , True)
                Dim TDSV As Double
                Try
                    TDSV = 0
                    If TxtTDS.Value > 0 Then
                        Select Case CboCategory.SelectedIndex
                            Case 2 : TDSV = TxtTDS.Value
                            Case 3, 4 : TDSV = -TxtTDS.Value
                        End Select
                    End If
                    If txtTCS.Value > 0 And CboCategory.SelectedIndex = 4 Then TDSV += txtTCS.Value
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TAMTTDS = " & TxtAMOUNT.Value + TDSV & " WHERE SRNO = " & PSTabID, , True)
                Catch
                End Try
                'ADDED ON 20/5/2024
                Try
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET UDYMREGNO='" & Replace(GetValue(structC.Con, "SELECT UDYMREGNO FROM PARTY WHERE SRNO = " & PartyID) & "", "'", "''") & "' WHERE SRNO = " & PSTabID, , True)
                Catch
                End Try
                'ADDED UPTO 20/5/2024
                'ADDED ON 2/3/2024
                Dim TCSACID As Integer = 0
                Try
                    If CurrYear >= 2020 Then
                        If TxtTCSAc.Text.Trim <> "" Then TCSACID = Val(TxtTCSAc.HelpValues(TxtTCSAc.HelpValues.Length - 1))
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TCSRATE = " & txtTCSRt.Value & ",TCSAMT = " & txtTCS.Value & ",TCSAC = " & TCSACID & ",TDSSECT='" & CboTDSSect.Text & "',TCSSECT='" & CboTCSSect.Text & "' WHERE SRNO = " & PSTabID, , True)
                    End If
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET NREMARK='" & txtRemarkN.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & PSTabID, , True)
                Catch
                End Try
                'ADDED ON 2/3/2024
                Dim CESSL9, EXEMPTL10, NONGSTL11 As Double
                Dim TICLAIML12, TSCLAIML14, TCCLAIML13, TCSCLAIML15 As Double
                Dim IPICLAIML12, IPCCLAIML13, IPSCLAIML14, IPCSCLAIML15 As Double
                Dim CPICLAIML12, CPCCLAIML13, CPSCLAIML14, CPCSCLAIML15 As Double
                Dim ICICLAIML12, ICCCLAIML13, ICSCLAIML14, ICCSCLAIML15 As Double
                Dim NOICLAIML12, NOCCLAIML13, NOSCLAIML14, NOCSCLAIML15 As Double
                Try
                    If OptionFlag = OPTSALES Then
                        CESSL9 = GetValue(structY.Con, "SELECT SUM(TNILRT) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID)
                        EXEMPTL10 = GetValue(structY.Con, "SELECT SUM(TEXEMP) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID)
                        NONGSTL11 = GetValue(structY.Con, "SELECT SUM(TNONGST) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID)
                        DBQuery(structY.Con, "UPDATE GSALE SET TNILRT=" & CESSL9 & ",TEXEMP=" & EXEMPTL10 & ",TNONGST = " & NONGSTL11 & " WHERE SRNO = " & PSTabID, , True)
                        DBQuery(structY.Con, "UPDATE GSALE SET CPARTYNM = '" & TxtCParty.Text.Trim.Replace("'", "''") & "',CGSTNO = '" & TxtCGSTNo.Text.Replace("'", "''") & "' WHERE SRNO = " & PSTabID, , True)
                        DBQuery(structY.Con, "UPDATE GSALE SET PORTNO = '" & TxtPortNo.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & PSTabID, , True)
                    ElseIf OptionFlag = OPTPURCHASE Or ((RdPurcInv.Checked Or RdExpenditure.Checked) And (OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE)) Then
                        TICLAIML12 = GetValue(structY.Con, "SELECT SUM(TICLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID)
                        TSCLAIML14 = GetValue(structY.Con, "SELECT SUM(TSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID)
                        TCCLAIML13 = GetValue(structY.Con, "SELECT SUM(TCCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID)
                        TCSCLAIML15 = GetValue(structY.Con, "SELECT SUM(TCSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID)
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TICLAIM=" & TICLAIML12 & ",TSCLAIM=" & TSCLAIML14 & ",TCCLAIM=" & TCCLAIML13 & ",TCSCLAIM=" & TCSCLAIML15 & " WHERE SRNO = " & PSTabID, , True)
                        If OptionFlag = OPTPURCHASE Then
                            DBQuery(structY.Con, "UPDATE GPURCH SET CPARTYNM = '" & TxtCParty.Text.Trim.Replace("'", "''") & "',CGSTNO = '" & TxtCGSTNo.Text.Replace("'", "''") & "' WHERE SRNO = " & PSTabID, , True)
                            DBQuery(structY.Con, "UPDATE GPURCH SET PORTNO = '" & TxtPortNo.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & PSTabID, , True)
                            DBQuery(structY.Con, "UPDATE GPURCH SET [IYEAR] = " & IIf(Val(cboJWYr.Text) = CurrYear, 0, Val(cboJWYr.Text)) & " WHERE [SRNO] = " & PSTabID, , True) 'ADDED ON 28/9/2024
                        End If
                    End If
                Catch
                End Try
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET CHSAME = '" & IIf(ChkChSame.Checked, "Y", "N") & "' WHERE SRNO = " & PSTabID, , True)
                'UPDATE PENDING AMOUNT FOR INVOICE ENTRY
                Try
                    Try
                        structY.Cmd = New OleDbCommand("SELECT * FROM " & PSTbName & " WHERE SRNO = " & PSTabID, structY.Con)
                        structY.Dr = structY.Cmd.ExecuteReader
                        structY.Dr.Read()
                        If structY.Dr.HasRows Then
                            Try
                                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [PENDAMT] = " & structY.Dr("TAMTTDS") - (structY.Dr("CLRAMT") + structY.Dr("DISCOUNT") + structY.Dr("ODISCAMT")) & " WHERE [SRNO] = " & PSTabID, , True) 'ADDED ON 20/5/2024
                            Catch
                                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [PENDAMT] = " & structY.Dr("TAMTTDS") - (structY.Dr("CLRAMT") + structY.Dr("DISCOUNT")) & " WHERE [SRNO] = " & PSTabID, , True)
                            End Try
                        End If
                        DisposeCmd(structY.Cmd, structY.Dr)
                    Catch
                    End Try
                Catch ex As Exception
                End Try
                'ENDS HERE
                If OptionFlag = OPTSALES Then
                    'ADDED ON 5/3/2024
                    If Val(GetValue(structY.Con, "SELECT BOPT FROM GSALE WHERE SRNO = " & PSTabID, True)) = 1 Then DBQuery(structY.Con, "UPDATE GSALE SET BOPT = 2 WHERE SRNO = " & PSTabID, , True)
                    'ADDED UPTO 5/3/2024
                ElseIf OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE Then 'ADDED ON 27-08-2024
                    Try
                        If TxtInvHelp.Text.Trim <> "" Then
                            If RdExpenditure.Checked Then
                                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET INVCTYPE = " & TxtInvHelp.HelpValues(TxtInvHelp.HelpValues.Length - 1) & ",INVCTYPESTR = 'E' WHERE SRNO = " & PSTabID, , True)
                                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [EXFORMAT] = '" & IIf(LblPGstNo.Text.Trim <> "", "B2B", "B2BUR") & "' WHERE [SRNO] = " & PSTabID, , True)
                                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET IBILL = '" & TxtInvHelp.HelpValues(0) & "',IDATE = '" & TxtInvHelp.HelpValues(1) & "',IINVCTYPE = 1,IEXFORMAT = '" & IIf(LblPGstNo.Text.Trim <> "", "B2B", "B2BUR") & "',IAMOUNT = " & TxtInvHelp.HelpValues(2) & " WHERE [SRNO] = " & PSTabID, , True)
                                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET ICATEGORY = " & TxtInvHelp.HelpValues(6) & " WHERE [SRNO] = " & PSTabID, , True)
                                DBQuery(structY.Con, "UPDATE GEXPENDITURE SET PISRNO = " & PSTabID & " WHERE [SRNO] = " & TxtInvHelp.HelpValues(TxtInvHelp.HelpValues.Length - 1), , True)
                            Else
                                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET INVCTYPE = " & TxtInvHelp.HelpValues(TxtInvHelp.HelpValues.Length - 1) & ",INVCTYPESTR = '" & IIf(RdPurcInv.Checked, "P", "S") & "' WHERE SRNO = " & PSTabID, , True)
                                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [EXFORMAT] = '" & TxtInvHelp.HelpValues(5) & "' WHERE [SRNO] = " & PSTabID, True, True)
                                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET IBILL = '" & TxtInvHelp.HelpValues(0) & "',IDATE = '" & TxtInvHelp.HelpValues(1) & "',IINVCTYPE = " & TxtInvHelp.HelpValues(8) & ",IEXFORMAT = '" & TxtInvHelp.HelpValues(5) & "',IAMOUNT = " & TxtInvHelp.HelpValues(2) & " WHERE [SRNO] = " & PSTabID, , True)
                                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET ICATEGORY = " & TxtInvHelp.HelpValues(6) & " WHERE [SRNO] = " & PSTabID, , True)
                            End If
                        Else
                            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET INVCTYPE = 0,INVCTYPESTR = '" & IIf(RdPurcInv.Checked, "P", IIf(RdExpenditure.Checked, "E", "S")) & "' WHERE SRNO = " & PSTabID, , True)
                        End If
                    Catch
                    End Try
                    'ADDED ON 23/10/2024
                    'ADDED ON 27/11/2024
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [IYEAR] = " & IIf(Val(CboFYr.Text) = CurrYear, 0, Val(CboFYr.Text)) & " WHERE [SRNO] = " & PSTabID, , True) 'ADDED ON 28/9/2024
                    Try
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET DCMANUAL=" & IIf(chkDBManual.Checked, 1, 0) & " WHERE SRNO = " & PSTabID, , True)
                        If A5Format Or chkDBManual.Checked Then DBQuery(structY.Con, "UPDATE " & PSTbName & " SET IBILL = '" & TxtRefINo.Text.Trim.Replace("'", "''") & "',IDATE = '" & DtRefI.SetDateInSaveFormat & "',IINVCTYPE = " & CboRefInvType.SelectedIndex + 1 & ",IEXFORMAT = '" & CboRefExFormat.Text & "',IAMOUNT = " & TxtRefIAmt.Value & " WHERE [SRNO] = " & PSTabID, , True)
                    Catch
                    End Try
                    'ADDED UPTO 27/11/2024
                    'ENDS HERE
                End If
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET DREASON = " & CboDReason.SelectedIndex + 1 & " WHERE SRNO = " & PSTabID, , True)
                'ADDED ON 31/3/2024
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [RNDTYPE] = " & cboRndType.SelectedIndex & " WHERE [SRNO] = " & PSTabID, , True)
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TRATE = " & TxtTDSRt.Value & ",TAMT = " & TxtTDS.Value & " WHERE SRNO = " & PSTabID, , True)
                'ADDED ON 22/6/2023
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET RDNTDS = " & cboRoundTDS.SelectedIndex & " WHERE SRNO = " & PSTabID, , True)
                'ADDED UPTO 22/6/2023
                'ADDED ON 29/2/2024
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET OCTDS = " & IIf(chkTDSApl.Checked, 1, 0) & " WHERE SRNO = " & PSTabID, , True)
                'ADDED UPTO 29/2/2024
                'ADDED ON 25/7/2024
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [NPACK] = " & txtNPack.Value & " WHERE [SRNO] = " & PSTabID, , True)
                'ADDED UPTO 25/7/2024
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET ACOMMRT = " & TxtACommRt.Value & ",ACOMM = " & TxtAComm.Value & " WHERE SRNO = " & PSTabID, , True)
                'ADDED ON 29/6/2022
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET ALRNDTYPE1 =" & CboALTaxRndType1.SelectedIndex & ",ALRNDTYPE2 =" & CboALTaxRndType2.SelectedIndex & _
                        ",ALRNDTYPE3 =" & CboALTaxRndType3.SelectedIndex & ",ALRNDTYPE4 =" & CboALTaxRndType4.SelectedIndex & ",ALRNDTYPE5 =" & CboALTaxRndType5.SelectedIndex & " WHERE [SRNO] = " & PSTabID, , True)
                'ENDS HERE
                'ADDED ON 14/7/2022
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TDISCSTR = '" & TxtDiscStr.Text.Trim.Replace("'", "''") & "',DISCRT = " & TxtDiscR.Value & ",TDISCAMT = " & TxtDiscAmtI.Value & " WHERE SRNO = " & PSTabID, , True)
                'ENDS HERE
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET GARMFLG = '" & IIf(GarmFlag, "Y", "N") & "' WHERE SRNO = " & PSTabID, , True) 'ADDED ON 27/8/2024
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TOURFLG = '" & IIf(Tourflag, "Y", "N") & "' WHERE SRNO = " & PSTabID, , True) 'ADDED ON 19/1/2018
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET JWELLARY = '" & IIf(Jwellaryflag, "Y", "N") & "' WHERE SRNO = " & PSTabID, , True) 'ADDED ON 26/4/2020
                'ADDED ON 24/5/2019
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET SREFNO='" & TxtSupRef.Text.Replace("'", "''") & "',SRDATE = '" & SetDateInSaveFormat(DtSupp.Text) & "' WHERE SRNO = " & PSTabID, , True)
                'ENDS HERE
                If OptionFlag = OPTSALES Then
                    'LOGISTIC_HERE
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET LOGFLG = '" & IIf(Logisticflag, "Y", "N") & "' WHERE SRNO = " & PSTabID, , True)
                    If Logisticflag Then DBQuery(structY.Con, "UPDATE " & PSTbName & " SET EXNO = '" & TxtShipRefNo.Text.Trim.Replace("'", "''") & "',ORDDT = '" & TxtWeight.Text.Trim.Replace("'", "''") & "',ORDNO = '" & TxtMawbNo.Text.Trim.Replace("'", "''") & "',CHNO = '" & TxtHawbNo.Text.Trim.Replace("'", "''") & "',CHDATE = '" & TxtPortDest.Text.Trim.Replace("'", "''") & "',Transmod = '" & TxtShipMode.Text.Trim.Replace("'", "''") & "',VehicleNo = '" & TxtShipTerms.Text.Trim.Replace("'", "''") & "',[NPACK] = " & TxtPieces.Value & ",[DtSupply] = '" & TxtPortLoad.Text.Trim.Replace("'", "''") & "',[SPARTYNM] = '" & txtSConsNm.Text.Replace("'", "''") & "' WHERE [SRNO] = " & PSTabID, , True)
                    'COURIER_HERE
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET COURIER = '" & IIf(CourierFlag, "Y", "N") & "' WHERE SRNO = " & PSTabID, , True)
                    'ADDED ON 7/1/2023
                    If CourierFlag Then DBQuery(structY.Con, "UPDATE " & PSTbName & " SET CHNO = '" & DtCFrom.SetDateInSaveFormat & "',CHDATE = '" & DtCTo.SetDateInSaveFormat & "' WHERE SRNO = " & PSTabID, , True)
                    Try
                        If TxtAMOUNT.Value > 50000 And (CboExpFormat.Text = "B2B" Or CboInvType.SelectedIndex = 2) Then DBQuery(structY.Con, "UPDATE GSALE SET EWBSTR='EWB' WHERE SRNO = " & PSTabID, , True) Else DBQuery(structY.Con, "UPDATE GSALE SET EWBSTR='' WHERE SRNO = " & PSTabID, , True)
                    Catch
                    End Try
                    'ADDED UPTO 7/1/2023
                End If
                'FOLLOWING 5 LINES ADDED ON 7/3/2024
                Dim AGCOMMAC As Integer = 0
                If TxtAgCommAc.Text.Trim <> "" Then AGCOMMAC = Val(TxtAgCommAc.HelpValues(TxtAgCommAc.HelpValues.Length - 1))
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET AGCOMMAC = " & AGCOMMAC & " WHERE SRNO = " & PSTabID, , True)
                Dim TDSACID As Integer = 0
                If TxtTDSAc.Text.Trim <> "" Then TDSACID = Val(TxtTDSAc.HelpValues(TxtTDSAc.HelpValues.Length - 1))
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TDSAC = " & TDSACID & " WHERE SRNO = " & PSTabID, , True)
                Dim QTABID As Integer = 0
                If TxtQDetail.Text.Trim <> "" Then QTABID = TxtQDetail.HelpValues(TxtQDetail.HelpValues.Length - 1)
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET QTABID = " & QTABID & " WHERE SRNO = " & PSTabID, , True)
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET APRATE = " & Val(CboAPRate.Text) & " WHERE SRNO = " & PSTabID, , True)
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET SECT7= '" & IIf(ChkSec7.Checked, "Y", "N") & "' WHERE SRNO = " & PSTabID, , True)
                'IMPORTANT
                If Logisticflag Then
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET MODEL = '" & TxtLNewText.Text.Trim.Replace("'", "''") & "',COLOR = '" & TxtLNewText1.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & PSTabID, , True)
                Else
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET MODEL = '" & TxtModel.Text.Trim.Replace("'", "''") & "',COLOR = '" & TxtColor.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & PSTabID, , True)
                End If
                'IMPORTANT
                'ADDED FOR AL1,AL2,AL3 ON 20/9/2023
                Dim AL1, AL2, AL3, AL4, AL5, ALTYPE1, ALTYPE2, ALTYPE3, ALTYPE4, ALTYPE5 As Integer
                Dim ALGRT1, ALGRT2, ALGRT3, ALGRT4, ALGRT5, ALAMT1SV, ALAMT2SV, ALAMT3SV, ALAMT4SV, ALAMT5SV As Double
                Try
                    If TxtAL1.Text.Trim <> "" Then AL1 = TxtAL1.HelpValues(TxtAL1.HelpValues.Length - 1) : ALTYPE1 = TxtAL1.HelpValues(TxtAL1.HelpValues.Length - 2) : ALGRT1 = TxtALGSTRt1.Value : ALAMT1SV = Math.Abs(TxtALAmt1.Value)
                    If TxtAL2.Text.Trim <> "" Then AL2 = TxtAL2.HelpValues(TxtAL2.HelpValues.Length - 1) : ALTYPE2 = TxtAL2.HelpValues(TxtAL2.HelpValues.Length - 2) : ALGRT2 = TxtALGSTRt2.Value : ALAMT2SV = Math.Abs(TxtALAmt2.Value)
                    If TxtAL3.Text.Trim <> "" Then AL3 = TxtAL3.HelpValues(TxtAL3.HelpValues.Length - 1) : ALTYPE3 = TxtAL3.HelpValues(TxtAL3.HelpValues.Length - 2) : ALGRT3 = TxtALGSTRt3.Value : ALAMT3SV = Math.Abs(TxtALAmt3.Value)
                    If TxtAL4.Text.Trim <> "" Then AL4 = TxtAL4.HelpValues(TxtAL4.HelpValues.Length - 1) : ALTYPE4 = TxtAL4.HelpValues(TxtAL4.HelpValues.Length - 2) : ALGRT4 = TxtALGSTRt4.Value : ALAMT4SV = Math.Abs(TxtALAmt4.Value)
                    If TxtAL5.Text.Trim <> "" Then AL5 = TxtAL5.HelpValues(TxtAL5.HelpValues.Length - 1) : ALTYPE5 = TxtAL5.HelpValues(TxtAL5.HelpValues.Length - 2) : ALGRT5 = TxtALGSTRt5.Value : ALAMT5SV = Math.Abs(TxtALAmt5.Value)
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET AL1 =" & AL1 & ",ALGRT1 =" & ALGRT1 & ",ALAMT1 =" & TxtALAmt1.Value & ",ALIGST1 =" & TxtALigst1.Value & ", ALSGST1 =" & TxtALsgst1.Value & ",ALCGST1 =" & TxtALcgst1.Value & ",AL2 =" & AL2 & ",ALGRT2 =" & ALGRT2 & ",ALAMT2 =" & TxtALAmt2.Value & ",ALIGST2 =" & TxtALigst2.Value & ", ALSGST2 =" & TxtALsgst2.Value & ",ALCGST2 =" & TxtALcgst2.Value & ",AL3 =" & AL3 & ",ALGRT3 =" & ALGRT3 & ",ALAMT3 =" & TxtALAmt3.Value & ",ALIGST3 =" & TxtALigst3.Value & ", ALSGST3 =" & TxtALsgst3.Value & ",ALCGST3 =" & TxtALcgst3.Value & ",AL4 =" & AL4 & ",ALGRT4 =" & ALGRT4 & ",ALAMT4 =" & TxtALAmt4.Value & ",ALIGST4 =" & TxtALigst4.Value & ", ALSGST4 =" & TxtALsgst4.Value & ",ALCGST4 =" & TxtALcgst4.Value & ",AL5 =" & AL5 & ",ALGRT5 =" & ALGRT5 & ",ALAMT5 =" & TxtALAmt5.Value & ",ALIGST5 =" & TxtALigst5.Value & ", ALSGST5 =" & TxtALsgst5.Value & ",ALCGST5 =" & TxtALcgst5.Value & " WHERE [SRNO] = " & PSTabID, True, True)
                Catch
                End Try
                Dim TOCHRGSTX, TOCHRGES As Double
                Try
                    TOCHRGSTX = 0
                    TOCHRGSTX += IIf(TxtAL1.Text.Trim <> "" And ALGRT1 > 0, ALAMT1SV, 0)
                    TOCHRGSTX += IIf(TxtAL2.Text.Trim <> "" And ALGRT2 > 0, ALAMT2SV, 0)
                    TOCHRGSTX += IIf(TxtAL3.Text.Trim <> "" And ALGRT3 > 0, ALAMT3SV, 0)
                    TOCHRGSTX += IIf(TxtAL4.Text.Trim <> "" And ALGRT4 > 0, ALAMT4SV, 0)
                    TOCHRGSTX += IIf(TxtAL5.Text.Trim <> "" And ALGRT5 > 0, ALAMT5SV, 0)
                    TOCHRGES = 0
                    TOCHRGES += ALAMT1SV
                    TOCHRGES += ALAMT2SV
                    TOCHRGES += ALAMT3SV
                    TOCHRGES += ALAMT4SV
                    TOCHRGES += ALAMT5SV
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TOCHARGESTX=" & TOCHRGSTX & ",TOCHARGES=" & TOCHRGES & " WHERE SRNO = " & PSTabID, , True)
                Catch
                End Try
                'ENDS HERE
                Dim OWTABID As Integer
                If JobExpFlag Then
                    OWTABID = 0
                    If TxtOWDetail.Text.Trim <> "" Then OWTABID = TxtOWDetail.HelpValues(TxtOWDetail.HelpValues.Length - 1)
                    DBQuery(structY.Con, "UPDATE GPURCH SET OWTABID = " & OWTABID & ",OWCHNO='" & TxtJWOrgCh.Text.Trim.Replace("'", "''") & "',OWCHDT='" & DtJWOrgCh.SetDateInSaveFormat & "',JWNATURE=" & CboJWNature.SelectedIndex & ",JWNATURET='" & CboJWNature.Text.Trim & "',JWCHNO='" & TxtJWBill.Text.Trim.Replace("'", "''") & "',JWCHDT='" & DtJWBillDt.SetDateInSaveFormat & "',JWGSTNO='" & TxtJWGSTNo.Text.Trim.Replace("'", "''") & "',JWPSTATE='" & CboJWState.Text & "' WHERE SRNO = " & PSTabID, , True)
                End If
                Dim CESSL91, EXEMPTL101, NONGSTL111 As Double
                Try
                    If OptionFlag = OPTSALES Then
                        CESSL91 = GetValue(structY.Con, "SELECT SUM(TNILRT) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID)
                        EXEMPTL101 = GetValue(structY.Con, "SELECT SUM(TEXEMP) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID)
                        NONGSTL111 = GetValue(structY.Con, "SELECT SUM(TNONGST) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID)
                        DBQuery(structY.Con, "UPDATE GSALE SET TNILRT=" & CESSL91 & ",TEXEMP=" & EXEMPTL101 & ",TNONGST = " & NONGSTL111 & " WHERE SRNO = " & PSTabID, , True)
                    ElseIf OptionFlag = OPTPURCHASE Or ((RdPurcInv.Checked Or RdExpenditure.Checked) And (OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE)) Then
                        Try
                            TICLAIML12 = Val(GetValue(structY.Con, "SELECT SUM(TICLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID))
                            TSCLAIML14 = Val(GetValue(structY.Con, "SELECT SUM(TSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID))
                            TCCLAIML13 = Val(GetValue(structY.Con, "SELECT SUM(TCCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID))
                            TCSCLAIML15 = Val(GetValue(structY.Con, "SELECT SUM(TCSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID))
                            IPICLAIML12 = Val(GetValue(structY.Con, "SELECT SUM(TICLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 1"))
                            IPSCLAIML14 = Val(GetValue(structY.Con, "SELECT SUM(TSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 1"))
                            IPCCLAIML13 = Val(GetValue(structY.Con, "SELECT SUM(TCCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 1"))
                            IPCSCLAIML15 = Val(GetValue(structY.Con, "SELECT SUM(TCSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 1"))
                            CPICLAIML12 = Val(GetValue(structY.Con, "SELECT SUM(TICLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 2"))
                            CPSCLAIML14 = Val(GetValue(structY.Con, "SELECT SUM(TSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 2"))
                            CPCCLAIML13 = Val(GetValue(structY.Con, "SELECT SUM(TCCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 2"))
                            CPCSCLAIML15 = Val(GetValue(structY.Con, "SELECT SUM(TCSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 2"))
                            ICICLAIML12 = Val(GetValue(structY.Con, "SELECT SUM(TICLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 3"))
                            ICSCLAIML14 = Val(GetValue(structY.Con, "SELECT SUM(TSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 3"))
                            ICCCLAIML13 = Val(GetValue(structY.Con, "SELECT SUM(TCCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 3"))
                            ICCSCLAIML15 = Val(GetValue(structY.Con, "SELECT SUM(TCSCLAIM) FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID & " AND ITCVAL = 3"))
                            NOICLAIML12 = TICLAIML12 - (IPICLAIML12 + CPICLAIML12 + ICICLAIML12)
                            NOSCLAIML14 = TSCLAIML14 - (IPSCLAIML14 + CPSCLAIML14 + ICSCLAIML14)
                            NOCCLAIML13 = TCCLAIML13 - (IPCCLAIML13 + CPCCLAIML13 + ICCCLAIML13)
                            NOCSCLAIML15 = TCSCLAIML15 - (IPCSCLAIML15 + CPCSCLAIML15 + ICCSCLAIML15)
                            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET IPICLAIM=" & IPICLAIML12 & ",IPSCLAIM=" & IPSCLAIML14 & ",IPCCLAIM=" & IPCCLAIML13 & ",IPCSCLAIM=" & IPCSCLAIML15 & " WHERE SRNO = " & PSTabID, , True)
                            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET CPICLAIM=" & CPICLAIML12 & ",CPSCLAIM=" & CPSCLAIML14 & ",CPCCLAIM=" & CPCCLAIML13 & ",CPCSCLAIM=" & CPCSCLAIML15 & " WHERE SRNO = " & PSTabID, , True)
                            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET ICICLAIM=" & ICICLAIML12 & ",ICSCLAIM=" & ICSCLAIML14 & ",ICCCLAIM=" & ICCCLAIML13 & ",ICCSCLAIM=" & ICCSCLAIML15 & " WHERE SRNO = " & PSTabID, , True)
                            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET NOICLAIM=" & NOICLAIML12 & ",NOSCLAIM=" & NOSCLAIML14 & ",NOCCLAIM=" & NOCCLAIML13 & ",NOCSCLAIM=" & NOCSCLAIML15 & " WHERE SRNO = " & PSTabID, , True)
                            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TICLAIM=" & TICLAIML12 & ",TSCLAIM=" & TSCLAIML14 & ",TCCLAIM=" & TCCLAIML13 & ",TCSCLAIM=" & TCSCLAIML15 & " WHERE SRNO = " & PSTabID, , True)
                        Catch
                        End Try
                    End If
                Catch
                End Try
                Dim RDR As Object
                RDR = Nothing
                If OptionFlag = OPTSALES Then
                    Dim SALEACCID As Integer = GSetupArr(GCASHAC), NCASHACID As Integer = 0
                    If ChkPCash.Checked And SALEACCID > 0 Then 'CASH RECEIVED ON BILL
                        NCASHACID = GetValue(structY.Con, "SELECT CLINK FROM GSALE WHERE SRNO = " & PSTabID, True)
                        If NCASHACID = 0 Then
                            NCASHACID = GetNextId(structY.Con, "CBook")
                            DBQuery(structY.Con, "INSERT INTO CBook (SRNO,BANK,FLG) VALUES (" & NCASHACID & "," & SALEACCID & "," & Transactions.BPAYSLIP_CRECEIVED & ")", True, True, " SRNO=" & NCASHACID)
                        End If
                        DBQuery(structY.Con, "UPDATE CBook SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[ADATE] = '" & DtDATE.SetDateInSaveFormat & "',[CHQNO] = 'P" & TxtBILL.Text.Replace("'", "''") & "',[PARTY] = " & PartyID & ",[TYPE] = " & PartyTypeID & " ,[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',[PARTYPTY] = 'Customer'," & "[PAMOUNT] = " & TxtAMOUNT.Value() & ",[AMOUNT] = " & TxtAMOUNT.Value() & ",[SLIPNO] = '',[OBANK] = '',[OCITY] = '',[REMARK] = '" & TxtREMARK1.Text.Trim.Replace("'", "''") & "' WHERE [SRNO] = " & NCASHACID, True, True)
                        DBQuery(structY.Con, "UPDATE CBOOK SET CMONTH = " & GetMon(DtDATE.Text) & " WHERE [SRNO] = " & NCASHACID, , True)
                        PostEntToBal(PartyID, CREDIT, ADDITION, TxtAMOUNT.Value)
                        PostEntToBal(SALEACCID, DEBIT, ADDITION, TxtAMOUNT.Value)
                        RDR = New Object(9) {}
                        RDR(LDATE) = DtDATE.SetDateInSaveFormat
                        RDR(LADATE) = ""
                        RDR(LDBACC) = SALEACCID
                        RDR(LAMNT) = TxtAMOUNT.Value
                        RDR(LREFNO) = TxtBILL.Text.Trim
                        RDR(LCRACC) = PartyID
                        RDR(LREMARK) = TxtREMARK1.Text.Trim
                        RDR(LLINK) = NCASHACID
                        PostToLedg(RDR, False, L_CASH)
                        If GSetupArr(GNOTCASHICLR) = "Y" Then
                            'ADDED ON 4/10/2024
                            DBQuery(structY.Con, "UPDATE GSALE SET [STATUS] = " & FULLYCLR & ",[CLRAMT] = " & TxtAMOUNT.Value & ", [PENDAMT] = 0,[STATUSSTR]='F' WHERE [SRNO] = " & PSTabID, , True)
                            'ENDS HERE
                            IPAIDTabID = GetNextId(structY.Con, "IPAID")
                            DBQuery(structY.Con, "INSERT INTO IPAID (SRNO,FLAG,SLINK,BOPT,BOPTID,BLINK,GFLAG) VALUES (" & IPAIDTabID & "," & IPFlag & "," & PSTabID & ",2," & SALEACCID & "," & NCASHACID & ",'Y')", True, True, " SRNO=" & IPAIDTabID)
                            DBQuery(structY.Con, "UPDATE IPAID SET [PARTYNM] = '" & TxtCParty.Text.Replace("'", "''") & "',[PARTYPTY] = 'Customer',[TYPESTR] = 'Invioce Amount',[TYPE] = 1,[DATE] = '" & DtDATE.SetDateInSaveFormat & "', AMOUNT=" & TxtAMOUNT.Value() & ",[REMARK] = '' WHERE [SRNO] = " & IPAIDTabID, , True)
                            DBQuery(structY.Con, "UPDATE IPAID SET INVNO = '" & TxtBILL.Text.Trim.Replace("'", "''") & "',INVDATE = '" & DtDATE.Text & "' WHERE [SRNO] = " & IPAIDTabID, , True)
                        End If
                    End If
                    DBQuery(structY.Con, "UPDATE GSALE SET CLINK = " & NCASHACID & " WHERE SRNO = " & PSTabID, , True)
                ElseIf OptionFlag = OPTPURCHASE Then 'PURCHASE BILL PURCHASE SIDE FULLY CASH PAID 
                    Dim PURCHACID As Integer = GSetupArr(GCASHAC), NCASHACID As Integer = 0
                    If ChkPCash.Checked And PURCHACID > 0 Then
                        NCASHACID = GetValue(structY.Con, "SELECT CLINK FROM GPURCH WHERE SRNO = " & PSTabID, True)
                        If NCASHACID = 0 Then
                            NCASHACID = GetNextId(structY.Con, "CBook")
                            DBQuery(structY.Con, "INSERT INTO CBook (SRNO,BANK,FLG) VALUES (" & NCASHACID & "," & PURCHACID & "," & Transactions.BCHEQUE_CPAID & ")", True, True, " SRNO=" & NCASHACID)
                        End If
                        DBQuery(structY.Con, "UPDATE CBook SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[ADATE] = '" & DtDATE.SetDateInSaveFormat & "',[CHQNO] = 'P" & TxtBILL.Text.Replace("'", "''") & "',[PARTY] = " & PartyID & ",[TYPE] = " & PartyTypeID & " ,[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',[PARTYPTY] = 'Supplier'," & "[PAMOUNT] = " & TxtAMOUNT.Value() & ",[AMOUNT] = " & -TxtAMOUNT.Value() & ",[SLIPNO] = '',[OBANK] = '',[OCITY] = '',[REMARK] = '" & TxtREMARK1.Text.Trim.Replace("'", "''") & "' WHERE [SRNO] = " & NCASHACID, True, True)
                        DBQuery(structY.Con, "UPDATE CBOOK SET CMONTH = " & GetMon(DtDATE.Text) & " WHERE [SRNO] = " & NCASHACID, , True)
                        PostEntToBal(PURCHACID, CREDIT, ADDITION, TxtAMOUNT.Value)
                        PostEntToBal(PartyID, DEBIT, ADDITION, TxtAMOUNT.Value)
                        RDR = New Object(9) {}
                        RDR(LDATE) = DtDATE.SetDateInSaveFormat
                        RDR(LADATE) = ""
                        RDR(LDBACC) = PartyID
                        RDR(LAMNT) = TxtAMOUNT.Value
                        RDR(LREFNO) = TxtBILL.Text.Trim
                        RDR(LCRACC) = PURCHACID
                        RDR(LREMARK) = TxtREMARK1.Text.Trim
                        RDR(LLINK) = NCASHACID
                        PostToLedg(RDR, False, L_CASH)
                        If GSetupArr(GNOTCASHICLR) = "Y" Then
                            'ADDED ON 4/10/2024
                            DBQuery(structY.Con, "UPDATE GPURCH SET [STATUS] = " & FULLYCLR & ",[CLRAMT] = " & TxtAMOUNT.Value & ", [PENDAMT] = 0,[STATUSSTR]='F' WHERE [SRNO] = " & PSTabID, , True)
                            'ENDS HERE
                            IPAIDTabID = GetNextId(structY.Con, "IPAID")
                            DBQuery(structY.Con, "INSERT INTO IPAID (SRNO,FLAG,SLINK,BOPT,BOPTID,BLINK,GFLAG) VALUES (" & IPAIDTabID & "," & IPFlag & "," & PSTabID & ",2," & PURCHACID & "," & NCASHACID & ",'Y')", True, True, " SRNO=" & IPAIDTabID)
                            DBQuery(structY.Con, "UPDATE IPAID SET [PARTYNM] = '" & TxtCParty.Text.Replace("'", "''") & "',[PARTYPTY] = 'Customer',[TYPESTR] = 'Invioce Amount',[TYPE] = 1,[DATE] = '" & DtDATE.SetDateInSaveFormat & "', AMOUNT=" & TxtAMOUNT.Value() & ",[REMARK] = '' WHERE [SRNO] = " & IPAIDTabID, , True)
                            DBQuery(structY.Con, "UPDATE IPAID SET INVNO = '" & TxtBILL.Text.Trim.Replace("'", "''") & "',INVDATE = '" & DtDATE.Text & "' WHERE [SRNO] = " & IPAIDTabID, , True)
                        End If
                    End If
                    DBQuery(structY.Con, "UPDATE GPURCH SET CLINK = " & NCASHACID & " WHERE SRNO = " & PSTabID, , True)
                End If
                'ADDED ON 3/10/2023 MOVED FROM SAVETOTAL
                If OptionFlag = OPTPURCHASE Then DBQuery(structY.Con, "UPDATE " & PSTbName & " SET MONTH2A=CMONTH where [SRNO] = " & PSTabID, , True)
                'UPTO HERE
                RDR = New Object(9) {}
                RDR(LDATE) = DtDATE.SetDateInSaveFormat
                RDR(LADATE) = RDR(LDATE)
                RDR(LREFNO) = TxtBILL.Text.Trim
                RDR(LREMARK) = TxtREMARK1.Text.Trim
                RDR(LLINK) = PSTabID
                Select Case OptionFlag
                    Case OPTSALES
                        'ADDED ON 29/6/2022
                        If CboCategory.SelectedIndex = 2 Then
                            If TxtTDS.Value > 0 And TDSACID > 0 Then
                                PostEntToBal(PartyID, DEBIT, ADDITION, TxtTDS.Value)
                                PostEntToBal(TDSACID, CREDIT, ADDITION, TxtTDS.Value)
                                RDR(LDBACC) = PartyID
                                RDR(LCRACC) = TDSACID
                                RDR(LAMNT) = TxtTDS.Value
                                PostToLedg(RDR, False, L_GSALE)
                            End If
                        ElseIf CboCategory.SelectedIndex = 3 Or CboCategory.SelectedIndex = 4 Then
                            If TxtTDS.Value > 0 And TDSACID > 0 Then
                                PostEntToBal(TDSACID, DEBIT, ADDITION, TxtTDS.Value)
                                PostEntToBal(PartyID, CREDIT, ADDITION, TxtTDS.Value)
                                RDR(LDBACC) = TDSACID
                                RDR(LCRACC) = PartyID
                                RDR(LAMNT) = TxtTDS.Value
                                PostToLedg(RDR, False, L_GSALE)
                            End If
                            'ADDED ON 7/3/2024
                            If txtTCS.Value > 0 And TCSACID > 0 And CboCategory.SelectedIndex = 4 Then
                                PostEntToBal(PartyID, DEBIT, ADDITION, txtTCS.Value)
                                PostEntToBal(TCSACID, CREDIT, ADDITION, txtTCS.Value)
                                RDR(LDBACC) = PartyID
                                RDR(LCRACC) = TCSACID
                                RDR(LAMNT) = txtTCS.Value
                                PostToLedg(RDR, False, L_GSALE)
                            End If
                            'ADDED UPTO 7/3/2024
                        End If
                        'ADDED UPTO 29/6/2022
                    Case OPTPURCHASE
                        Try
                            DBQuery(structY.Con, "UPDATE GPURCH SET TDSSECT='" & CboTDSSect.Text & "' WHERE SRNO=" & PSTabID, , True)
                        Catch ex As Exception
                        End Try
                        'ENDS HERE
                        If CboCategory.SelectedIndex = 2 Then
                            If TxtTDS.Value > 0 And TDSACID > 0 Then
                                PostEntToBal(TDSACID, DEBIT, ADDITION, TxtTDS.Value)
                                PostEntToBal(PartyID, CREDIT, ADDITION, TxtTDS.Value)
                                RDR(LDBACC) = TDSACID
                                RDR(LCRACC) = PartyID
                                RDR(LAMNT) = TxtTDS.Value
                                PostToLedg(RDR, False, L_GPURCHASE)
                            End If
                        ElseIf CboCategory.SelectedIndex = 3 Or CboCategory.SelectedIndex = 4 Then
                            If TxtTDS.Value > 0 And TDSACID > 0 Then
                                PostEntToBal(PartyID, DEBIT, ADDITION, TxtTDS.Value)
                                PostEntToBal(TDSACID, CREDIT, ADDITION, TxtTDS.Value)
                                RDR(LDBACC) = PartyID
                                RDR(LCRACC) = TDSACID
                                RDR(LAMNT) = TxtTDS.Value
                                PostToLedg(RDR, False, L_GPURCHASE)
                                'ADDED ON 12/2/2024
                                If GetValue(structY.Con, "SELECT AUTOTDSAT FROM BALANCE WHERE SRNO = " & PartyID) = "PE" Then
                                    Dim TDSSECT As String = CboTDSSect.Text
                                    Try
                                        Dim TDSPANNO As String = GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO=" & PartyID)
                                        Dim TDETIDL As Integer = GetValue(structY.Con, "SELECT TDETID FROM " & PSTbName & " WHERE SRNO = " & PSTabID)
                                        If TDSSECT = "" Then
                                            Dim TSECTL37 As Integer = GetValue(structC.Con, "SELECT TSECT FROM PARTY WHERE SRNO=" & PartyID)
                                            TDSSECT = GetValue(StructNPAY.Con, "SELECT SECNAME FROM NPAY WHERE SRNO=" & TSECTL37)
                                        End If
                                        If TDETIDL = 0 Then TDETIDL = GetNextId(structY.Con, "TDSDET") : DBQuery(structY.Con, "INSERT INTO TDSDET (SRNO,PAYTYPE) VALUES (" & TDETIDL & ",'P')", True, True, " SRNO=" & TDETIDL)
                                        DBQuery(structY.Con, "UPDATE TDSDET SET PNAME = '" & TxtPartyNm.Text.Replace("'", "''") & "',PPAN = '" & TDSPANNO & "',PARTYID = " & PartyID & ",SECT = '" & TDSSECT & "',PAYAMT = " & TxtAMOUNT.Value & ",PAYDATE='" & DtDATE.SetDateInSaveFormat & "',TDSAMT = " & TxtTDS.Value & " WHERE SRNO = " & TDETIDL)
                                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TDETID=" & TDETIDL & " WHERE SRNO = " & PSTabID)
                                    Catch
                                    End Try
                                End If
                                'ENDS HERE
                            End If
                            'ADDED ON 7/3/2024
                            If txtTCS.Value > 0 And TCSACID > 0 And CboCategory.SelectedIndex = 4 Then
                                PostEntToBal(TCSACID, DEBIT, ADDITION, txtTCS.Value)
                                PostEntToBal(PartyID, CREDIT, ADDITION, txtTCS.Value)
                                RDR(LDBACC) = TCSACID
                                RDR(LCRACC) = PartyID
                                RDR(LAMNT) = txtTCS.Value
                                PostToLedg(RDR, False, L_GPURCHASE)
                            End If
                            'ADDED UPTO 7/3/2024
                        End If
                End Select
                ' THEN POST IT TO SALE ACCOUNT OR TRADING ACCOUNT
                'ADDED ON 3/6/2021 COMMENTED ON 7/11/2022 UNCOMMENTED ON 10/11/2022
                Select Case OptionFlag
                    Case OPTSALES, OPTDEBITNOTE
                        'ADDED ON 20/11/2024 MOVED FROM BELOW
                        If GSetupArr(GDEFSLPOST) = "Y" Then
                            PostEntToBal(PartyID, DEBIT, ADDITION, TxtAMOUNT.Value)
                            PostEntToBal(TradAccId, CREDIT, ADDITION, TxtAMOUNT.Value)
                            RDR(LDBACC) = PartyID
                            RDR(LCRACC) = TradAccId
                            RDR(LAMNT) = TxtAMOUNT.Value
                            PostToLedg(RDR, False, L_GSALE)
                        Else
                            Dim TOTOCH As Double = 0
                            'ADDED ON 26/8/2020
                            Try
                                If TxtAL1.Text.Trim <> "" And ALTYPE1 = 0 And TxtALAmt1.Value <> 0 Then TOTOCH += TxtALAmt1.Value
                                If TxtAL2.Text.Trim <> "" And ALTYPE2 = 0 And TxtALAmt2.Value <> 0 Then TOTOCH += TxtALAmt2.Value
                                If TxtAL3.Text.Trim <> "" And ALTYPE3 = 0 And TxtALAmt3.Value <> 0 Then TOTOCH += TxtALAmt3.Value
                                If TxtAL4.Text.Trim <> "" And ALTYPE4 = 0 And TxtALAmt4.Value <> 0 Then TOTOCH += TxtALAmt4.Value
                                If TxtAL5.Text.Trim <> "" And ALTYPE5 = 0 And TxtALAmt5.Value <> 0 Then TOTOCH += TxtALAmt5.Value
                            Catch
                            End Try
                            TOTOCH += TxtRNDOFF.Value
                            'ENDS HERE
                            If (RdPurcInv.Checked Or RdExpenditure.Checked) And OptionFlag = OPTDEBITNOTE Then 'ADDED ON 10/9/2024
                                PostEntToBal(PartyID, DEBIT, ADDITION, TxtAMOUNT.Value) 'ADDED ON 27/8/2024
                                PostEntToBal(TradAccId, CREDIT, ADDITION, TxtAmtAftDisc.Value + TOTOCH + (NOICLAIML12 + NOSCLAIML14 + NOCCLAIML13 + NOCSCLAIML15))
                                If CboBTYPE.SelectedIndex = 2 Then
                                    PostEntToBal(OUTPUTIGSTAC, CREDIT, ADDITION, TxtIGST.Value - NOICLAIML12)
                                Else
                                    PostEntToBal(OUTPUTSGSTAC, CREDIT, ADDITION, TxtSGST.Value - NOSCLAIML14)
                                    PostEntToBal(OUTPUTCGSTAC, CREDIT, ADDITION, TxtCGST.Value - NOCCLAIML13)
                                End If
                                PostEntToBal(OUTPUTCESSAC, CREDIT, ADDITION, TxtRCESS.Value - NOCSCLAIML15)
                                RDR(LDBACC) = PartyID
                                RDR(LCRACC) = TradAccId
                                RDR(LAMNT) = TxtAmtAftDisc.Value + TOTOCH + (NOICLAIML12 + NOSCLAIML14 + NOCCLAIML13 + NOCSCLAIML15)
                                PostToLedg(RDR, False, L_GSALE)
                                If CboBTYPE.SelectedIndex = 2 Then
                                    If TxtIGST.Value - NOICLAIML12 > 0 Then
                                        RDR(LCRACC) = OUTPUTIGSTAC
                                        RDR(LAMNT) = TxtIGST.Value - NOICLAIML12
                                        PostToLedg(RDR, False, L_GSALE)
                                    End If
                                Else
                                    If TxtSGST.Value - NOSCLAIML14 > 0 Then
                                        RDR(LCRACC) = OUTPUTSGSTAC
                                        RDR(LAMNT) = TxtSGST.Value - NOSCLAIML14
                                        PostToLedg(RDR, False, L_GSALE)
                                    End If
                                    If TxtCGST.Value - NOCCLAIML13 > 0 Then
                                        RDR(LCRACC) = OUTPUTCGSTAC
                                        RDR(LAMNT) = TxtCGST.Value - NOCCLAIML13
                                        PostToLedg(RDR, False, L_GSALE)
                                    End If
                                End If
                                If TxtRCESS.Value - NOCSCLAIML15 > 0 Then
                                    RDR(LCRACC) = OUTPUTCESSAC
                                    RDR(LAMNT) = TxtRCESS.Value - NOCSCLAIML15
                                    PostToLedg(RDR, False, L_GSALE)
                                End If
                            Else 'ADDED ON 10/11/2022 MOVED FROM ABOVE ON 27/11/2024 IN OPTSALES OPTDEBITNOTE
                                PostEntToBal(PartyID, DEBIT, ADDITION, TxtAMOUNT.Value)
                                PostEntToBal(TradAccId, CREDIT, ADDITION, TxtAmtAftDisc.Value + TOTOCH)
                                If CboBTYPE.SelectedIndex = 2 Then
                                    PostEntToBal(OUTPUTIGSTAC, CREDIT, ADDITION, TxtIGST.Value)
                                Else
                                    PostEntToBal(OUTPUTSGSTAC, CREDIT, ADDITION, TxtSGST.Value)
                                    PostEntToBal(OUTPUTCGSTAC, CREDIT, ADDITION, TxtCGST.Value)
                                End If
                                PostEntToBal(OUTPUTCESSAC, CREDIT, ADDITION, TxtRCESS.Value)
                                RDR(LDBACC) = PartyID
                                RDR(LCRACC) = TradAccId
                                RDR(LAMNT) = TxtAmtAftDisc.Value + TOTOCH
                                PostToLedg(RDR, False, L_GSALE)
                                If CboBTYPE.SelectedIndex = 2 Then
                                    If TxtIGST.Value > 0 Then
                                        RDR(LCRACC) = OUTPUTIGSTAC
                                        RDR(LAMNT) = TxtIGST.Value
                                        PostToLedg(RDR, False, L_GSALE)
                                    End If
                                Else
                                    If TxtSGST.Value > 0 Then
                                        RDR(LCRACC) = OUTPUTSGSTAC
                                        RDR(LAMNT) = TxtSGST.Value
                                        PostToLedg(RDR, False, L_GSALE)
                                    End If
                                    If TxtCGST.Value > 0 Then
                                        RDR(LCRACC) = OUTPUTCGSTAC
                                        RDR(LAMNT) = TxtCGST.Value
                                        PostToLedg(RDR, False, L_GSALE)
                                    End If
                                End If
                                If TxtRCESS.Value > 0 Then
                                    RDR(LCRACC) = OUTPUTCESSAC
                                    RDR(LAMNT) = TxtRCESS.Value
                                    PostToLedg(RDR, False, L_GSALE)
                                End If
                            End If
                            If ALTYPE1 > 0 And TxtALAmt1.Value <> 0 Then
                                If TxtALAmt1.Value > 0 Then
                                    PostEntToBal(ALTYPE1, CREDIT, ADDITION, ALAMT1SV)
                                    RDR(LDBACC) = PartyID
                                    RDR(LCRACC) = ALTYPE1
                                Else
                                    PostEntToBal(ALTYPE1, DEBIT, ADDITION, ALAMT1SV)
                                    RDR(LDBACC) = ALTYPE1
                                    RDR(LCRACC) = PartyID
                                End If
                                RDR(LAMNT) = ALAMT1SV
                                PostToLedg(RDR, False, L_GSALE)
                            End If
                            If ALTYPE2 > 0 And TxtALAmt2.Value <> 0 Then
                                If TxtALAmt2.Value > 0 Then
                                    PostEntToBal(ALTYPE2, CREDIT, ADDITION, ALAMT2SV)
                                    RDR(LDBACC) = PartyID
                                    RDR(LCRACC) = ALTYPE2
                                Else
                                    PostEntToBal(ALTYPE2, DEBIT, ADDITION, ALAMT2SV)
                                    RDR(LDBACC) = ALTYPE2
                                    RDR(LCRACC) = PartyID
                                End If
                                RDR(LAMNT) = ALAMT2SV
                                PostToLedg(RDR, False, L_GSALE)
                            End If
                            If ALTYPE3 > 0 And TxtALAmt3.Value <> 0 Then
                                If TxtALAmt3.Value > 0 Then
                                    PostEntToBal(ALTYPE3, CREDIT, ADDITION, ALAMT3SV)
                                    RDR(LDBACC) = PartyID
                                    RDR(LCRACC) = ALTYPE3
                                Else
                                    PostEntToBal(ALTYPE3, DEBIT, ADDITION, ALAMT3SV)
                                    RDR(LDBACC) = ALTYPE3
                                    RDR(LCRACC) = PartyID
                                End If
                                RDR(LAMNT) = ALAMT3SV
                                PostToLedg(RDR, False, L_GSALE)
                            End If
                            If ALTYPE4 > 0 And TxtALAmt4.Value <> 0 Then
                                If TxtALAmt4.Value > 0 Then
                                    PostEntToBal(ALTYPE4, CREDIT, ADDITION, ALAMT4SV)
                                    RDR(LDBACC) = PartyID
                                    RDR(LCRACC) = ALTYPE4
                                Else
                                    PostEntToBal(ALTYPE4, DEBIT, ADDITION, ALAMT4SV)
                                    RDR(LDBACC) = ALTYPE4
                                    RDR(LCRACC) = PartyID
                                End If
                                RDR(LAMNT) = ALAMT4SV
                                PostToLedg(RDR, False, L_GSALE)
                            End If
                            If ALTYPE5 > 0 And TxtALAmt5.Value <> 0 Then
                                If TxtALAmt5.Value > 0 Then
                                    PostEntToBal(ALTYPE5, CREDIT, ADDITION, ALAMT5SV)
                                    RDR(LDBACC) = PartyID
                                    RDR(LCRACC) = ALTYPE5
                                Else
                                    PostEntToBal(ALTYPE5, DEBIT, ADDITION, ALAMT5SV)
                                    RDR(LDBACC) = ALTYPE5
                                    RDR(LCRACC) = PartyID
                                End If
                                RDR(LAMNT) = ALAMT5SV
                                PostToLedg(RDR, False, L_GSALE)
                            End If
                        End If
                    Case OPTPURCHASE, OPTCREDITNOTE
                        If GSetupArr(GDEFSLPOST) = "Y" Then
                            If OptionFlag = OPTPURCHASE And CboCategory.SelectedIndex = 1 Then
                                PostEntToBal(TradAccId, DEBIT, ADDITION, TxtAMOUNT.Value)
                                PostEntToBal(PartyID, CREDIT, ADDITION, TxtAmtAftDisc.Value + TxtRNDOFF.Value)
                                If CboBTYPE.SelectedIndex = 2 Then
                                    PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, TxtIGST.Value)
                                Else
                                    PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, TxtSGST.Value)
                                    PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, TxtCGST.Value)
                                End If
                                PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, TxtRCESS.Value)
                                RDR(LDBACC) = TradAccId
                                RDR(LCRACC) = PartyID
                                RDR(LAMNT) = TxtAmtAftDisc.Value + TxtRNDOFF.Value
                                PostToLedg(RDR, False, L_GPURCHASE)
                                If CboBTYPE.SelectedIndex = 2 Then
                                    If TxtIGST.Value > 0 Then
                                        RDR(LAMNT) = TxtIGST.Value
                                        RDR(LCRACC) = RC_OUTPUTIGSTAC
                                        PostToLedg(RDR, False, L_GPURCHASE)
                                    End If
                                Else
                                    If TxtSGST.Value > 0 Then
                                        RDR(LAMNT) = TxtSGST.Value
                                        RDR(LCRACC) = RC_OUTPUTSGSTAC
                                        PostToLedg(RDR, False, L_GPURCHASE)
                                    End If
                                    If TxtCGST.Value > 0 Then
                                        RDR(LAMNT) = TxtCGST.Value
                                        RDR(LCRACC) = RC_OUTPUTCGSTAC
                                        PostToLedg(RDR, False, L_GPURCHASE)
                                    End If
                                End If
                                If TxtRCESS.Value > 0 Then
                                    RDR(LAMNT) = TxtRCESS.Value
                                    RDR(LCRACC) = RC_OUTPUTCESSAC
                                    PostToLedg(RDR, False, L_GPURCHASE)
                                End If
                            Else
                                PostEntToBal(TradAccId, DEBIT, ADDITION, TxtAMOUNT.Value)
                                PostEntToBal(PartyID, CREDIT, ADDITION, TxtAMOUNT.Value)
                                RDR(LDBACC) = TradAccId
                                RDR(LCRACC) = PartyID
                                RDR(LAMNT) = TxtAMOUNT.Value
                                PostToLedg(RDR, False, L_GPURCHASE)
                            End If
                        Else
                            If OptionFlag = OPTPURCHASE And CboCategory.SelectedIndex = 1 Then 'CHANGED ON 23/6/2023 'PURCHASE OF FIXED ASSET
                                PostEntToBal(TradAccId, DEBIT, ADDITION, TxtAmtAftDisc.Value)
                                PostEntToBal(PartyID, CREDIT, ADDITION, TxtAmtAftDisc.Value)
                                If CboBTYPE.SelectedIndex = 2 Then
                                    PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, TxtIGST.Value)
                                    PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, TxtIGST.Value)
                                Else
                                    PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, TxtSGST.Value)
                                    PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, TxtCGST.Value)
                                    PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, TxtSGST.Value)
                                    PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, TxtCGST.Value)
                                End If
                                PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, TxtRCESS.Value)
                                PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, TxtRCESS.Value)
                                RDR(LDBACC) = TradAccId
                                RDR(LCRACC) = PartyID
                                RDR(LAMNT) = TxtAmtAftDisc.Value
                                PostToLedg(RDR, False, L_GPURCHASE)
                                If CboBTYPE.SelectedIndex = 2 Then 'IGST TRANSACTION
                                    If TxtIGST.Value > 0 Then
                                        RDR(LAMNT) = TxtIGST.Value
                                        RDR(LDBACC) = INPUTIGSTAC
                                        RDR(LCRACC) = RC_OUTPUTIGSTAC
                                        PostToLedg(RDR, False, L_GPURCHASE)
                                    End If
                                Else
                                    If TxtSGST.Value > 0 Then
                                        RDR(LAMNT) = TxtSGST.Value
                                        RDR(LDBACC) = INPUTSGSTAC
                                        RDR(LCRACC) = RC_OUTPUTSGSTAC
                                        PostToLedg(RDR, False, L_GPURCHASE)
                                    End If
                                    If TxtCGST.Value > 0 Then
                                        RDR(LAMNT) = TxtCGST.Value
                                        RDR(LDBACC) = INPUTCGSTAC
                                        RDR(LCRACC) = RC_OUTPUTCGSTAC
                                        PostToLedg(RDR, False, L_GPURCHASE)
                                    End If
                                End If
                                If TxtRCESS.Value > 0 Then
                                    RDR(LAMNT) = TxtRCESS.Value
                                    RDR(LDBACC) = INPUTCESSAC
                                    RDR(LCRACC) = RC_OUTPUTCESSAC
                                    PostToLedg(RDR, False, L_GPURCHASE)
                                End If
                            Else 'CHANGED ON 23/6/2023
                                'CHANGED ON 4/10/2024 TO PASS AL1,AL2,AL3,AL4 ENTRIES
                                Dim TOTOCH As Double = 0
                                Try
                                    If TxtAL1.Text.Trim <> "" And ALTYPE1 = 0 And TxtALAmt1.Value <> 0 Then TOTOCH += TxtALAmt1.Value
                                    If TxtAL2.Text.Trim <> "" And ALTYPE2 = 0 And TxtALAmt2.Value <> 0 Then TOTOCH += TxtALAmt2.Value
                                    If TxtAL3.Text.Trim <> "" And ALTYPE3 = 0 And TxtALAmt3.Value <> 0 Then TOTOCH += TxtALAmt3.Value
                                    If TxtAL4.Text.Trim <> "" And ALTYPE4 = 0 And TxtALAmt4.Value <> 0 Then TOTOCH += TxtALAmt4.Value
                                    If TxtAL5.Text.Trim <> "" And ALTYPE5 = 0 And TxtALAmt5.Value <> 0 Then TOTOCH += TxtALAmt5.Value
                                Catch
                                End Try
                                TOTOCH += TxtRNDOFF.Value
                                PostEntToBal(TradAccId, DEBIT, ADDITION, TxtAmtAftDisc.Value + TOTOCH + (NOICLAIML12 + NOSCLAIML14 + NOCCLAIML13 + NOCSCLAIML15))
                                If CboBTYPE.SelectedIndex = 2 Then 'IGST TRANSACTION
                                    PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, TxtIGST.Value - NOICLAIML12)
                                Else
                                    PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, TxtSGST.Value - NOSCLAIML14)
                                    PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, TxtCGST.Value - NOCCLAIML13)
                                End If
                                PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, TxtRCESS.Value - NOCSCLAIML15)
                                PostEntToBal(PartyID, CREDIT, ADDITION, TxtAMOUNT.Value)
                                RDR(LCRACC) = PartyID
                                RDR(LDBACC) = TradAccId
                                RDR(LAMNT) = TxtAmtAftDisc.Value + TOTOCH + (NOICLAIML12 + NOSCLAIML14 + NOCCLAIML13 + NOCSCLAIML15)
                                PostToLedg(RDR, False, L_GPURCHASE)
                                If CboBTYPE.SelectedIndex = 2 Then 'IGST TRANSACTION
                                    If TxtIGST.Value - NOICLAIML12 > 0 Then
                                        RDR(LDBACC) = INPUTIGSTAC
                                        RDR(LAMNT) = TxtIGST.Value - NOICLAIML12
                                        PostToLedg(RDR, False, L_GPURCHASE)
                                    End If
                                Else
                                    If TxtSGST.Value - NOSCLAIML14 > 0 Then
                                        RDR(LDBACC) = INPUTSGSTAC
                                        RDR(LAMNT) = TxtSGST.Value - NOSCLAIML14
                                        PostToLedg(RDR, False, L_GPURCHASE)
                                    End If
                                    If TxtCGST.Value - NOCCLAIML13 > 0 Then
                                        RDR(LDBACC) = INPUTCGSTAC
                                        RDR(LAMNT) = TxtCGST.Value - NOCCLAIML13
                                        PostToLedg(RDR, False, L_GPURCHASE)
                                    End If
                                End If
                                If TxtRCESS.Value - NOCSCLAIML15 > 0 Then
                                    RDR(LDBACC) = INPUTCESSAC
                                    RDR(LAMNT) = TxtRCESS.Value - NOCSCLAIML15
                                    PostToLedg(RDR, False, L_GPURCHASE)
                                End If
                                If ALTYPE1 > 0 Then
                                    If TxtALAmt1.Value > 0 Then
                                        PostEntToBal(ALTYPE1, DEBIT, ADDITION, ALAMT1SV)
                                        RDR(LDBACC) = ALTYPE1
                                        RDR(LCRACC) = PartyID
                                    Else
                                        PostEntToBal(ALTYPE1, CREDIT, ADDITION, ALAMT1SV)
                                        RDR(LDBACC) = PartyID
                                        RDR(LCRACC) = ALTYPE1
                                    End If
                                    RDR(LAMNT) = ALAMT1SV
                                    PostToLedg(RDR, False, L_GPURCHASE)
                                End If
                                If ALTYPE2 > 0 Then
                                    If TxtALAmt2.Value > 0 Then
                                        PostEntToBal(ALTYPE2, DEBIT, ADDITION, ALAMT2SV)
                                        RDR(LDBACC) = ALTYPE2
                                        RDR(LCRACC) = PartyID
                                    Else
                                        PostEntToBal(ALTYPE2, CREDIT, ADDITION, ALAMT2SV)
                                        RDR(LDBACC) = PartyID
                                        RDR(LCRACC) = ALTYPE2
                                    End If
                                    RDR(LAMNT) = ALAMT2SV
                                    PostToLedg(RDR, False, L_GPURCHASE)
                                End If
                                If ALTYPE3 > 0 Then
                                    If TxtALAmt3.Value > 0 Then
                                        PostEntToBal(ALTYPE3, DEBIT, ADDITION, ALAMT3SV)
                                        RDR(LDBACC) = ALTYPE3
                                        RDR(LCRACC) = PartyID
                                    Else
                                        PostEntToBal(ALTYPE3, CREDIT, ADDITION, ALAMT3SV)
                                        RDR(LDBACC) = PartyID
                                        RDR(LCRACC) = ALTYPE3
                                    End If
                                    RDR(LAMNT) = ALAMT3SV
                                    PostToLedg(RDR, False, L_GPURCHASE)
                                End If
                                If ALTYPE4 > 0 Then
                                    If TxtALAmt4.Value > 0 Then
                                        PostEntToBal(ALTYPE4, DEBIT, ADDITION, ALAMT4SV)
                                        RDR(LDBACC) = ALTYPE4
                                        RDR(LCRACC) = PartyID
                                    Else
                                        PostEntToBal(ALTYPE4, CREDIT, ADDITION, ALAMT4SV)
                                        RDR(LDBACC) = PartyID
                                        RDR(LCRACC) = ALTYPE4
                                    End If
                                    RDR(LAMNT) = ALAMT4SV
                                    PostToLedg(RDR, False, L_GPURCHASE)
                                End If
                                If ALTYPE5 > 0 Then
                                    If TxtALAmt5.Value > 0 Then
                                        PostEntToBal(ALTYPE5, DEBIT, ADDITION, ALAMT5SV)
                                        RDR(LDBACC) = ALTYPE5
                                        RDR(LCRACC) = PartyID
                                    Else
                                        PostEntToBal(ALTYPE5, CREDIT, ADDITION, ALAMT5SV)
                                        RDR(LDBACC) = PartyID
                                        RDR(LCRACC) = ALTYPE5
                                    End If
                                    RDR(LAMNT) = ALAMT5SV
                                    PostToLedg(RDR, False, L_GPURCHASE)
                                End If
                            End If
                        End If
                End Select
                If OptionFlag = OPTPURCHASE Or OptionFlag = OPTSALES Or (OptionFlag = OPTCREDITNOTE And (RdPurcInv.Checked Or RdExpenditure.Checked)) Or (OptionFlag = OPTDEBITNOTE And RdSaleInv.Checked) Then
                    If TxtAComm.Value > 0 And AGCOMMAC > 0 And AgentID > 0 Then 'CHECK
                        PostEntToBal(AgentID, CREDIT, ADDITION, TxtAComm.Value)
                        PostEntToBal(AGCOMMAC, DEBIT, ADDITION, TxtAComm.Value)
                        RDR(LDBACC) = AGCOMMAC : RDR(LCRACC) = AgentID : RDR(LAMNT) = TxtAComm.Value : RDR(LREMARK) = TxtAComm.Value
                        PostToLedg(RDR, False, IIf(OptionFlag = OPTPURCHASE Or OptionFlag = OPTCREDITNOTE, L_GPURCHASE, L_GSALE))
                    End If
                ElseIf (OptionFlag = OPTCREDITNOTE And RdSaleInv.Checked) Or (OptionFlag = OPTDEBITNOTE And (RdPurcInv.Checked Or RdExpenditure.Checked)) Then
                    If TxtAComm.Value > 0 And AGCOMMAC > 0 And AgentID > 0 Then 'CHECK
                        PostEntToBal(AGCOMMAC, CREDIT, ADDITION, TxtAComm.Value)
                        PostEntToBal(AgentID, DEBIT, ADDITION, TxtAComm.Value)
                        RDR(LDBACC) = AgentID : RDR(LCRACC) = AGCOMMAC : RDR(LAMNT) = TxtAComm.Value : RDR(LREMARK) = TxtAComm.Value
                        PostToLedg(RDR, False, IIf(OptionFlag = OPTPURCHASE Or OptionFlag = OPTCREDITNOTE, L_GPURCHASE, L_GSALE))
                    End If
                End If
                'ADDING OF GOODS
                If GGridEnt Then SaveGoodsDetail()
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
            Return False
        End Try
    End Function
End Class
End Namespace
