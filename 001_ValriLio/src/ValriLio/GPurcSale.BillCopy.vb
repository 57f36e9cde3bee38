Namespace ValriLio
Partial Public Class GPurcSale
    Inherits Form

    Private Sub BtnCopy_Click(sender As Object, e As EventArgs) Handles BtnCopy.Click
        Dim MName As Integer
        If DemoFlag Then
            MsgBox("You can not copy Invoices in demo !", MsgBoxStyle.Information)
            DGrdLst.Focus()
            Exit Sub
        End If
        If Not IsNothing(DGrdLst.CurrentRow) Then MName = DateModule.Month(DGrdLst.CurrentRow.Cells(DDgDATE.Name).Value)
        If MName >= 1 And MName <= 12 Then
            If OptionFlag = T_PURCHASE Then
                If LockSetupArr(MName, 6) = 1 Then
                    MsgBox("You can not copy record in this month !", MsgBoxStyle.Information)
                    Exit Sub
                End If
            ElseIf OptionFlag = T_SALES Then
                If LockSetupArr(MName, 7) = 1 Then
                    MsgBox("You can not copy record in this month !", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If
        Try
            If Not IsNothing(DGrdLst.CurrentRow) Then
                structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM " & PSTbName & " WHERE SRNO = ?", structY.Con)
                structY.Cmd.Parameters.AddWithValue("@SRNO", DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value)
                structY.Dr = structY.Cmd.ExecuteReader
                structY.Dr.Read()
                If structY.Dr.HasRows Then
                    PSTabID = GetNextId(structY.Con, PSTbName, -1)
                    DBQuery(structY.Con, "INSERT INTO " & PSTbName & " (SRNO,STATUS,ENTFLAG) VALUES (" & PSTabID & "," & structY.Dr!STATUS & "," & structY.Dr!ENTFLAG & ")", True, True, " SRNO=" & PSTabID)
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [DATE] = '" & structY.Dr!DATE & "',[BILL] = '" & structY.Dr!BILL.ToString.Replace("'", "''") & "-Copy',BOPT = " & structY.Dr!BOPT & "," & "[TRADACC] = " & structY.Dr!TRADACC & ",[PARTY] = " & structY.Dr!PARTY & ",[AGENT]=" & structY.Dr!AGENT & "," & "[TRADENM] = '" & structY.Dr!TRADENM.ToString.Replace("'", "''") & "',[PARTYNM] = '" & structY.Dr!PARTYNM.ToString.Replace("'", "''") & "',[PGSTNo] = '" & structY.Dr!PGSTNo.ToString.Replace("'", "''") & "',[AGENTNM]='" & structY.Dr!AGENTNM.ToString.Replace("'", "''") & "'," & "[PARTYAREA] = '" & structY.Dr!PARTYAREA.ToString.Replace("'", "''") & "'," & "[PARTYCT] = '" & structY.Dr!PARTYCT.ToString.Replace("'", "''") & "',[PSTATE] = '" & structY.Dr!PSTATE.ToString.Replace("'", "''") & "'," & "[INVCTYPE] = " & structY.Dr!INVCTYPE & ", [INVCTYPESTR] = '" & structY.Dr!INVCTYPESTR & "', [OINVCTYPE] = '" & structY.Dr!OINVCTYPE.ToString.Replace("'", "''") & "'," & "[BTYPE] = " & structY.Dr!BTYPE & ",[BTYPESTR] = '" & structY.Dr!BTYPESTR & "'," & "[OPID] = " & structY.Dr!OPID & ",[OPNAME] = '" & structY.Dr!OPNAME.ToString.Replace("'", "''") & "'," & "[CATEGORY] = " & structY.Dr!CATEGORY.ToString & ",[ORDNO] = '" & structY.Dr!ORDNO.ToString.Replace("'", "''") & "',[ORDDT] = '" & structY.Dr!ORDDT & "'," & "[CHNO] = '" & structY.Dr!CHNO.ToString.Replace("'", "''") & "',[CHDATE] = '" & structY.Dr!CHDATE & "',[DUE] = '" & structY.Dr!DUE & "',TermsDays = " & structY.Dr!TermsDays & "," & "[Transmod] = '" & structY.Dr!Transmod.ToString.Replace("'", "''") & "',[DtSupply] = '" & structY.Dr!DtSupply & "',[VehicleNo] = '" & structY.Dr!VehicleNo.ToString.Replace("'", "''") & "'," & "[GROSSAMT] = " & structY.Dr!GROSSAMT & ",[DISCAMT] = " & structY.Dr!DISCAMT & "," & "[AMTAFTDISC] = " & structY.Dr!AMTAFTDISC & ", [CGST] = " & structY.Dr!CGST & "," & "[SGST] = " & structY.Dr!SGST & ",[IGST] = " & structY.Dr!IGST & ",[CESS] = " & structY.Dr!CESS & "," & "[RNDOFF] = " & structY.Dr!RNDOFF & ",[AMOUNT] = " & structY.Dr!AMOUNT & ",[REMARK] = '" & structY.Dr!REMARK.ToString.Replace("'", "''") & "'," & "[SHIPDET] = '" & structY.Dr!SHIPDET & "',[SPARTY]=" & structY.Dr!SPARTY & ",[SPARTYNM] = '" & structY.Dr!SPARTYNM.ToString.Replace("'", "''") & "',[SGSTNo] = '" & structY.Dr!SGSTNo.ToString.Replace("'", "''") & "'," & "[SBUILDNO] = '" & structY.Dr!SBUILDNO.ToString.Replace("'", "''") & "',[SBUILDNM]='" & structY.Dr!SBUILDNM.ToString.Replace("'", "''") & "',[SROAD]='" & structY.Dr!SROAD.ToString.Replace("'", "''") & "'," & "[SAREA]='" & structY.Dr!SAREA.ToString.Replace("'", "''") & "',[SCITY]='" & structY.Dr!SCITY.ToString.Replace("'", "''") & "',[SPIN]='" & structY.Dr!SPIN.ToString.Replace("'", "''") & "'," & "[SSTATE]='" & structY.Dr!SSTATE.ToString.Replace("'", "''") & "',EXDATE = '" & structY.Dr!EXDATE & "',EXNO = '" & structY.Dr!EXNO.ToString.Replace("'", "''") & "',EXFORMAT = '" & structY.Dr!EXFORMAT & "'," & "STATUSSTR = '" & structY.Dr!STATUSSTR & "',[GOODSYN] = " & structY.Dr!GOODSYN & ", GSTRATE = " & structY.Dr!GSTRATE & "," & "[EREFNO]='" & structY.Dr!EREFNO.ToString.Replace("'", "''") & "',ERDATE = '" & structY.Dr!ERDATE & "'" & " WHERE [SRNO] = " & PSTabID, True, True, "")
                    Try
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TRATE = " & structY.Dr!TRATE & ",TAMT = " & structY.Dr!TAMT & ",CHSAME = '" & structY.Dr!CHSAME & "',[RNDTYPE] = " & structY.Dr!RNDTYPE & " WHERE SRNO = " & PSTabID, True, True, "")
                        If OptionFlag = OPTPURCHASE Or (structY.Dr!INVCTYPESTR.ToString = "P" Or structY.Dr!INVCTYPEstr.ToString = "E") Then
                            DBQuery(structY.Con, "UPDATE GPURCH SET TICLAIM=" & structY.Dr!TICLAIM & ",TSCLAIM=" & structY.Dr!TSCLAIM & ",TCCLAIM=" & structY.Dr!TCCLAIM & ",TCSCLAIM=" & structY.Dr!TCSCLAIM & " WHERE SRNO = " & PSTabID, True, True, "")
                        ElseIf OptionFlag = OPTSALES Then
                            DBQuery(structY.Con, "UPDATE GSALE SET TNILRT=" & structY.Dr!TNILRT & ",TEXEMP=" & structY.Dr!TEXEMP & ",TNONGST = " & structY.Dr!TNONGST & " WHERE SRNO = " & PSTabID, True, True, "")
                        End If
                    Catch
                    End Try
                    Try
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET AL1 =" & structY.Dr!Al1 & ",ALGRT1 =" & structY.Dr!AlGRT1 & ",ALAMT1 =" & structY.Dr!ALAmt1 & ",ALIGST1 =" & structY.Dr!ALigst1 & ", ALSGST1 =" & structY.Dr!ALsgst1 & ",ALCGST1 =" & structY.Dr!ALcgst1 & ",AL2 =" & structY.Dr!Al2 & ",ALGRT2 =" & structY.Dr!AlGRT2 & ",ALAMT2 =" & structY.Dr!ALAmt2 & ",ALIGST2 =" & structY.Dr!ALigst2 & ", ALSGST2 =" & structY.Dr!ALsgst2 & ",ALCGST2 =" & structY.Dr!ALcgst2 & ",AL3 =" & structY.Dr!Al3 & ",ALGRT3 =" & structY.Dr!AlGRT3 & ",ALAMT3 =" & structY.Dr!ALAmt3 & ",ALIGST3 =" & structY.Dr!ALigst3 & ", ALSGST3 =" & structY.Dr!ALsgst3 & ",ALCGST3 =" & structY.Dr!ALcgst3 & ",AL4 =" & structY.Dr!Al4 & ",ALGRT4 =" & structY.Dr!AlGRT4 & ",ALAMT4 =" & structY.Dr!ALAmt4 & ",ALIGST4 =" & structY.Dr!ALigst4 & ", ALSGST4 =" & structY.Dr!ALsgst4 & ",ALCGST4 =" & structY.Dr!ALcgst4 & ",AL5 =" & structY.Dr!Al5 & ",ALGRT5 =" & structY.Dr!ALGRT5 & ",ALAMT5 =" & structY.Dr!ALAmt5 & ",ALIGST5 =" & structY.Dr!ALigst5 & ", ALSGST5 =" & structY.Dr!ALsgst5 & ",ALCGST5 =" & structY.Dr!ALcgst5 & " WHERE [SRNO] = " & PSTabID, False, True, "")
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TOCHARGESTX=" & structY.Dr!TOCHARGESTX & ",TOCHARGES=" & structY.Dr!TOCHARGES & " WHERE SRNO = " & PSTabID, False, True, "")
                    Catch
                    End Try
                    Try    '--- SET DEDUCTION AT SOURCE
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TAMTTDS = " & structY.Dr!TAMTTDS & " WHERE SRNO = " & PSTabID, False, True, "")
                    Catch
                    End Try
                    Try        '---EXTRA FIELDS
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET GARMFLG = '" & structY.Dr!GARMFLG & "',TOURFLG = '" & structY.Dr!TOURFLG & "' WHERE SRNO = " & PSTabID, False, True, "")
                    Catch
                    End Try

                    Try 'Field added on 19-12-18
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [NPACK] = " & structY.Dr!NPACK & " WHERE [SRNO] = " & PSTabID, False, True, "")
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET ACOMMRT = " & structY.Dr!ACOMMRT & ",ACOMM = " & structY.Dr!ACOMM & " WHERE SRNO = " & PSTabID, False, True, "")
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET ALRNDTYPE1 =" & structY.Dr!ALRNDTYPE1 & ",ALRNDTYPE2 =" & structY.Dr!ALRNDTYPE2 & ",ALRNDTYPE3 =" & structY.Dr!ALRNDTYPE3 & ",ALRNDTYPE4 =" & structY.Dr!ALRNDTYPE4 & ",ALRNDTYPE5 =" & structY.Dr!ALRNDTYPE5 & " WHERE [SRNO] = " & PSTabID, False, True, "")
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET SREFNO='" & structY.Dr!SREFNO.ToString.Replace("'", "''") & "',SRDATE = '" & structY.Dr!SRDATE & "' WHERE SRNO = " & PSTabID, False, True, "")
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET QTABID = " & structY.Dr!QTABID & " WHERE SRNO = " & PSTabID, False, True, "")
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET APRATE = " & structY.Dr!APRATE & " WHERE SRNO = " & PSTabID, False, True, "")
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET LOGFLG = '" & structY.Dr!LOGFLG & "' WHERE SRNO = " & PSTabID, False, True, "")
                    Catch
                    End Try
                    Try        '-- ADDED ON 29-05-2021-- WAS MISSED 
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET COURIER = '" & structY.Dr!COURIER & "',TOURFLG = '" & structY.Dr!TOURFLG & "' WHERE SRNO = " & PSTabID, False, True, "")
                    Catch
                    End Try

                    Try
                        '--- FIELDS ADDED DURING AY-2021-22
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET SECT7 = '" & structY.Dr!SECT7.ToString() & "',TDSAC =" & Val(structY.Dr!TDSAC.ToString) & " WHERE SRNO = " & PSTabID, False, True, "")
                        If OptionFlag = OPTPURCHASE Then
                            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TDSSECT='" & structY.Dr!TDSSECT.ToString & "' WHERE SRNO=" & PSTabID, False, True, "")
                        End If
                    Catch
                    End Try

                    Try
                        If CurrYear >= 2020 Then
                            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TCSRATE = " & structY.Dr!TCSRATE & ",TCSAMT = " & structY.Dr!TCSAMT & ",TCSAC = " & structY.Dr!TCSAC & ",TCSSECT='" & structY.Dr!TCSSECT.ToString & "' WHERE SRNO = " & PSTabID, False, True, "")
                        End If
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET NREMARK='" & structY.Dr!NREMARK.ToString.Replace("'", "''") & "' WHERE SRNO = " & PSTabID, False, True, "")
                    Catch
                    End Try
                    '---------- INSERT IN LEDGER ------------
                    Dim LArr As Object, i As Integer
                    LArr = Nothing
                    ReDim LArr(9)
                    LArr(LDATE) = structY.Dr!DATE
                    LArr(LADATE) = LArr(LDATE)
                    LArr(LREFNO) = structY.Dr!BILL
                    LArr(LREMARK) = structY.Dr!REMARK.ToString
                    LArr(LLINK) = PSTabID

                    If OptionFlag = OPTSALES Or OptionFlag = OPTCREDITNOTE Then
                        PostEntToBal(structY.Dr!PARTY, DEBIT, ADDITION, structY.Dr!AMOUNT)
                        PostEntToBal(structY.Dr!TRADACC, CREDIT, ADDITION, structY.Dr!AMTAFTDISC)
                        If structY.Dr!BTYPE = 2 Then
                            PostEntToBal(OUTPUTIGSTAC, CREDIT, ADDITION, structY.Dr!IGST)
                        Else
                            PostEntToBal(OUTPUTSGSTAC, CREDIT, ADDITION, structY.Dr!SGST)
                            PostEntToBal(OUTPUTCGSTAC, CREDIT, ADDITION, structY.Dr!CGST)
                        End If
                        PostEntToBal(OUTPUTCESSAC, CREDIT, ADDITION, structY.Dr!CESS)

                        LArr(LDBACC) = structY.Dr!PARTY
                        LArr(LCRACC) = structY.Dr!TRADACC
                        LArr(LAMNT) = structY.Dr!AMTAFTDISC
                        PostToLedg(LArr, False, L_GSALE)
                        If structY.Dr!BTYPE = 2 Then
                            If structY.Dr!IGST > 0 Then
                                LArr(LCRACC) = OUTPUTIGSTAC : LArr(LAMNT) = structY.Dr!IGST
                                PostToLedg(LArr, False, L_GSALE)
                            End If
                        Else
                            If structY.Dr!SGST > 0 Then
                                LArr(LCRACC) = OUTPUTSGSTAC : LArr(LAMNT) = structY.Dr!SGST
                                PostToLedg(LArr, False, L_GSALE)
                            End If
                            If structY.Dr!CGST > 0 Then
                                LArr(LCRACC) = OUTPUTCGSTAC : LArr(LAMNT) = structY.Dr!CGST
                                PostToLedg(LArr, False, L_GSALE)
                            End If
                        End If
                        If structY.Dr!CESS > 0 Then
                            LArr(LCRACC) = OUTPUTCESSAC : LArr(LAMNT) = structY.Dr!CESS
                            PostToLedg(LArr, False, L_GSALE)
                        End If
                        Try
                            Dim IntAccount As Integer = 0
                            For i = 1 To 5
                              Try
                                If structY.Dr("AL" & i) > 0 Then
                                    IntAccount = GetValue(structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & structY.Dr("AL" & i), True)
                                    If IntAccount > 0 Then
                                        If structY.Dr("ALAmt" & i) > 0 Then
                                            PostEntToBal(IntAccount, CREDIT, ADDITION, structY.Dr("AlAmt" & i))
                                            LArr(LDBACC) = structY.Dr!Party
                                            LArr(LCRACC) = IntAccount
                                        Else
                                            PostEntToBal(IntAccount, DEBIT, ADDITION, Math.Abs(structY.Dr("AlAmt" & i)))
                                            LArr(LDBACC) = IntAccount
                                            LArr(LCRACC) = structY.Dr!Party
                                        End If
                                        LArr(LAMNT) = Math.Abs(structY.Dr("ALAmt" & i))
                                        PostToLedg(LArr, False, L_GSALE)
                                    End If
                                End If
                              Catch
                              End Try
                            Next i
                        Catch
                        End Try
                    Else
                        If structY.Dr!ENTFLAG = 1 And structY.Dr!CATEGORY = 2 Then
                            PostEntToBal(structY.Dr!TRADACC, DEBIT, ADDITION, structY.Dr!AMTAFTDISC)
                            PostEntToBal(structY.Dr!PARTY, CREDIT, ADDITION, structY.Dr!AMTAFTDISC)
                            If structY.Dr!BTYPE = 2 Then
                                PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, structY.Dr!IGST)
                                PostEntToBal(OUTPUTIGSTAC, CREDIT, ADDITION, structY.Dr!IGST)
                            Else
                                PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, structY.Dr!SGST)
                                PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, structY.Dr!CGST)
                                PostEntToBal(OUTPUTSGSTAC, CREDIT, ADDITION, structY.Dr!SGST)
                                PostEntToBal(OUTPUTCGSTAC, CREDIT, ADDITION, structY.Dr!CGST)
                            End If
                            PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, structY.Dr!CESS)
                            PostEntToBal(OUTPUTCESSAC, CREDIT, ADDITION, structY.Dr!CESS)

                            LArr(LDBACC) = structY.Dr!TRADACC
                            LArr(LCRACC) = structY.Dr!PARTY
                            LArr(LAMNT) = structY.Dr!AMTAFTDISC
                            PostToLedg(LArr, False, L_GPURCHASE)

                            If structY.Dr!BTYPE = 2 Then
                                If structY.Dr!IGST > 0 Then
                                    LArr(LAMNT) = structY.Dr!IGST : LArr(LDBACC) = INPUTIGSTAC : LArr(LCRACC) = OUTPUTIGSTAC
                                    PostToLedg(LArr, False, L_GPURCHASE)
                                End If
                            Else
                                If structY.Dr!SGST > 0 Then
                                    LArr(LAMNT) = structY.Dr!SGST : LArr(LDBACC) = INPUTSGSTAC : LArr(LCRACC) = OUTPUTSGSTAC
                                    PostToLedg(LArr, False, L_GPURCHASE)
                                End If
                                If structY.Dr!CGST > 0 Then
                                    LArr(LAMNT) = structY.Dr!CGST : LArr(LDBACC) = INPUTCGSTAC : LArr(LCRACC) = OUTPUTCGSTAC
                                    PostToLedg(LArr, False, L_GPURCHASE)
                                End If
                            End If
                            If structY.Dr!CESS > 0 Then
                                LArr(LAMNT) = structY.Dr!CESS : LArr(LDBACC) = INPUTCESSAC : LArr(LCRACC) = OUTPUTCESSAC
                                PostToLedg(LArr, False, L_GPURCHASE)
                            End If

                        Else
                            PostEntToBal(structY.Dr!TRADACC, DEBIT, ADDITION, structY.Dr!AMTAFTDISC)
                            If structY.Dr!BTYPE = 2 Then
                                PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, structY.Dr!IGST)
                            Else
                                PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, structY.Dr!SGST)
                                PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, structY.Dr!CGST)
                            End If
                            PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, structY.Dr!CESS)
                            PostEntToBal(structY.Dr!PARTY, CREDIT, ADDITION, structY.Dr!AMOUNT)

                            LArr(LCRACC) = structY.Dr!PARTY
                            LArr(LDBACC) = structY.Dr!TRADACC
                            LArr(LAMNT) = structY.Dr!AMTAFTDISC
                            PostToLedg(LArr, False, L_GPURCHASE)
                            If structY.Dr!BTYPE = 2 Then
                                If structY.Dr!IGST > 0 Then
                                    LArr(LDBACC) = INPUTIGSTAC : LArr(LAMNT) = structY.Dr!IGST
                                    PostToLedg(LArr, False, L_GPURCHASE)
                                End If
                            Else
                                If structY.Dr!SGST > 0 Then
                                    LArr(LDBACC) = INPUTSGSTAC : LArr(LAMNT) = structY.Dr!SGST
                                    PostToLedg(LArr, False, L_GPURCHASE)
                                End If
                                If structY.Dr!CGST > 0 Then
                                    LArr(LDBACC) = INPUTCGSTAC : LArr(LAMNT) = structY.Dr!CGST
                                    PostToLedg(LArr, False, L_GPURCHASE)
                                End If
                            End If
                            If structY.Dr!CESS > 0 Then
                                LArr(LDBACC) = INPUTCESSAC : LArr(LAMNT) = structY.Dr!CESS
                                PostToLedg(LArr, False, L_GPURCHASE)
                            End If

                            Try
                                Dim IntAccount As Integer = 0
                                For i = 1 To 5
                                  Try
                                    If structY.Dr("AL" & i) > 0 Then
                                        IntAccount = GetValue(structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & structY.Dr("AL" & i), True)
                                        If IntAccount > 0 Then
                                            If structY.Dr("ALAmt" & i) > 0 Then
                                                PostEntToBal(IntAccount, DEBIT, ADDITION, Math.Abs(structY.Dr("AlAmt" & i)))
                                                LArr(LDBACC) = IntAccount
                                                LArr(LCRACC) = structY.Dr!Party
                                            Else
                                                PostEntToBal(IntAccount, CREDIT, ADDITION, structY.Dr("AlAmt" & i))
                                                LArr(LDBACC) = structY.Dr!Party
                                                LArr(LCRACC) = IntAccount
                                            End If
                                            LArr(LAMNT) = Math.Abs(structY.Dr("ALAmt" & i))
                                            PostToLedg(LArr, False, L_GPURCHASE)
                                        End If
                                    End If
                                  Catch
                                  End Try
                                Next i
                            Catch
                            End Try
                        End If
                    End If

                    Try
                        If OptionFlag = OPTPURCHASE Then
                            DBQuery(structY.Con, "UPDATE GPURCH SET IPICLAIM=" & structY.Dr!IPICLAIM & ",IPSCLAIM=" & structY.Dr!IPSCLAIM & ",IPCCLAIM=" & structY.Dr!IPCCLAIM & ",IPCSCLAIM=" & structY.Dr!IPCSCLAIM & " WHERE SRNO = " & PSTabID, False, True, "")
                            DBQuery(structY.Con, "UPDATE GPURCH SET CPICLAIM=" & structY.Dr!CPICLAIM & ",CPSCLAIM=" & structY.Dr!CPSCLAIM & ",CPCCLAIM=" & structY.Dr!CPCCLAIM & ",CPCSCLAIM=" & structY.Dr!CPCSCLAIM & " WHERE SRNO = " & PSTabID, False, True, "")
                            DBQuery(structY.Con, "UPDATE GPURCH SET ICICLAIM=" & structY.Dr!ICICLAIM & ",ICSCLAIM=" & structY.Dr!ICSCLAIM & ",ICCCLAIM=" & structY.Dr!ICCCLAIM & ",ICCSCLAIM=" & structY.Dr!ICCSCLAIM & " WHERE SRNO = " & PSTabID, False, True, "")
                            DBQuery(structY.Con, "UPDATE GPURCH SET NOICLAIM=" & structY.Dr!NOICLAIM & ",NOSCLAIM=" & structY.Dr!NOSCLAIM & ",NOCCLAIM=" & structY.Dr!NOCCLAIM & ",NOCSCLAIM=" & structY.Dr!NOCSCLAIM & " WHERE SRNO = " & PSTabID, False, True, "")
                            DBQuery(structY.Con, "UPDATE GPURCH SET TICLAIM=" & structY.Dr!TICLAIM & ",TSCLAIM=" & structY.Dr!TSCLAIM & ",TCCLAIM=" & structY.Dr!TCCLAIM & ",TCSCLAIM=" & structY.Dr!TCSCLAIM & " WHERE SRNO = " & PSTabID, False, True, "")
                        ElseIf OptionFlag = OPTSALES Then
                            DBQuery(structY.Con, "UPDATE GSALE SET TNILRT=" & structY.Dr!TNILRT & ",TEXEMP=" & structY.Dr!TEXEMP & ",TNONGST = " & structY.Dr!TNONGST & " WHERE SRNO = " & PSTabID, False, True, "")
                        ElseIf OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE Then
                            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET DREASON = " & structY.Dr!DREASON & " WHERE SRNO = " & PSTabID, False, True, "")
                        End If
                    Catch
                    End Try

                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)

                    structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & GFlag & " AND SLINK = ?", structY.Con)
                    structY.Cmd.Parameters.AddWithValue("@SLINK", DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value)
                    structY.Dr = structY.Cmd.ExecuteReader
                    Do While structY.Dr.Read = True
                        GDetTabID = GetNextId(structY.Con, "GGOODDET", -1)
                        DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & GDetTabID & "," & structY.Dr!FLAG & "," & structY.Dr!TYPE & "," & PSTabID & ")", True, True, " SRNO=" & GDetTabID)
                        DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & LArr(LDATE) & "'," & "[REFNO] = '" & structY.Dr!REFNO.ToString.Replace("'", "''") & "',[PARTY] = " & structY.Dr!PARTY & ",[AGENT] = " & structY.Dr!AGENT & "," & "[GOODS] = " & structY.Dr!GOODS & ",[GNAME] = '" & structY.Dr!GNAME.ToString.Replace("'", "''") & "'," & "[GCODE] = '" & structY.Dr!GCODE.ToString.Replace("'", "''") & "',[UNITSTR] = '" & structY.Dr!UNITSTR.ToString.Replace("'", "''") & "',GSTRATE = " & structY.Dr!GSTRATE & "," & "[PARTYNM] = '" & structY.Dr!PARTYNM.ToString.Replace("'", "''") & "'," & "[QTY] = " & structY.Dr!QTY & ",[RATE] = " & structY.Dr!RATE & ",[GTOT1] = " & structY.Dr!GTOT1 & "," & "[GDISC] = " & structY.Dr!GDISC & ",[DISCAMT] = " & structY.Dr!DISCAMT & "," & "[GTAXABLE] = " & structY.Dr!GTAXABLE & ",[TAXES] = " & structY.Dr!TAXES & ",[TAXESTR] = '" & structY.Dr!TAXESTR & "'," & "[CGSTRT] = " & structY.Dr!CGSTRT & ",[SGSTRT] = " & structY.Dr!SGSTRT & ",[IGSTRT] = " & structY.Dr!IGSTRT & ",[CESSRT] = " & structY.Dr!CESSRT & "," & "[CGST] = " & structY.Dr!CGST & ",[SGST] = " & structY.Dr!SGST & ",[IGST] = " & structY.Dr!IGST & ",[CESS] = " & structY.Dr!CESS & "," & "RATEWOTAX = " & structY.Dr!RATEWOTAX & ",GROSSWOTAX = " & structY.Dr!GROSSWOTAX & ",AMTWITHTAX = " & structY.Dr!AMTWITHTAX & "" & " WHERE [SRNO] = " & GDetTabID, True, True, "")
                        Try
                            DBQuery(structY.Con, "UPDATE GGOODDET SET TNILRT=" & Val(structY.Dr!TNILRT.ToString) & ",TEXEMP=" & Val(structY.Dr!TEXEMP.ToString) & ",TNONGST = " & Val(structY.Dr!TNONGST.ToString) & ",TICLAIM=" & Val(structY.Dr!TICLAIM.ToString) & ",TSCLAIM=" & Val(structY.Dr!TSCLAIM.ToString) & ",TCCLAIM=" & Val(structY.Dr!TCCLAIM.ToString) & ",TCSCLAIM=" & Val(structY.Dr!TCSCLAIM.ToString) & " WHERE SRNO = " & GDetTabID, False, True, "")
                        Catch
                        End Try
                        Try   '--------BATCH NO FIELD---
                            DBQuery(structY.Con, "UPDATE GGOODDET SET BALNO = '" & structY.Dr!BALNO.ToString.Replace("'", "''") & "', DESNO = '" & structY.Dr!DESNO.ToString.Replace("'", "''") & "' WHERE [SRNO] = " & GDetTabID, False, True, "")
                            If OptionFlag = OPTSALES Then
                                DBQuery(structY.Con, "UPDATE GGOODDET SET TEXEMP = " & structY.Dr!TEXEMP & ",TNILRT = " & structY.Dr!TNILRT & ",TNONGST = " & structY.Dr!TNONGST & " WHERE [SRNO] = " & GDetTabID, False, True, "")
                            ElseIf OptionFlag = OPTPURCHASE Or ((RdPurcInv.Checked Or RdExpenditure.Checked) And (OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE)) Then
                                DBQuery(structY.Con, "UPDATE GGOODDET SET ITCVAL = " & structY.Dr!ITCVAL & " WHERE [SRNO] = " & GDetTabID, False, True, "")
                                DBQuery(structY.Con, "UPDATE GGOODDET SET TICLAIM = " & structY.Dr!TICLAIM & ",TSCLAIM = " & structY.Dr!TSCLAIM & ",TCCLAIM = " & structY.Dr!TCCLAIM & ",TCSCLAIM = " & structY.Dr!TCSCLAIM & " WHERE [SRNO] = " & GDetTabID, False, True, "")
                            End If
                        Catch
                        End Try
                        Try
                            DBQuery(structY.Con, "UPDATE GGOODDET SET CDUTY = " & structY.Dr!CDUTY & " WHERE [SRNO] = " & GDetTabID, False, True, "")
                            DBQuery(structY.Con, "UPDATE GGOODDET SET OTHCHRGRT = " & structY.Dr!OTHCHRGRT & ",OTHCHRGVL = " & structY.Dr!OTHCHRGVL & " WHERE SRNO = " & GDetTabID, False, True, "")
                            '-------- ADDED ON 29-12-2019
                            DBQuery(structY.Con, "UPDATE GGOODDET SET STKFORM = " & structY.Dr!STKFORM & ",PSQTY = " & structY.Dr!PSQTY & ",CONVSALE = '" & structY.Dr!CONVSALE & "' WHERE [SRNO] = " & GDetTabID, False, True, "")
                            DBQuery(structY.Con, "UPDATE GGOODDET SET PRATE = " & structY.Dr!PRATE & ",PVAL = " & structY.Dr!PVAL & ",PROFITLS = " & structY.Dr!PROFITLS & " WHERE SRNO = " & GDetTabID, False, True, "")
                        Catch
                        End Try
                        Try
                            DBQuery(structY.Con, "UPDATE GGOODDET SET GGROUP = " & structY.Dr!GGROUP & ",GQ1 = " & structY.Dr!GQ1 & ",GQ2 = " & structY.Dr!GQ2 & ",GQ3 = " & structY.Dr!GQ3 & ",GQ4 = " & structY.Dr!GQ4 & ",GQ5 = " & structY.Dr!GQ5 & ",GQ6 = " & structY.Dr!GQ6 & ",GQ7 = " & structY.Dr!GQ7 & ",GQ8 = " & structY.Dr!GQ8 & ",GQ9 = " & structY.Dr!GQ9 & ",GQ10= " & structY.Dr!GQ10 & ",GMRP = " & structY.Dr!GMRP & ",GDISRT= " & structY.Dr!GDISRT & ",GNETMRP = " & structY.Dr!GNETMRP & " WHERE SRNO=" & GDetTabID, False, True, "")
                            Dim TmpArr() As Double = {Val(structY.Dr!GQ1.ToString), Val(structY.Dr!GQ2.ToString), Val(structY.Dr!GQ3.ToString), Val(structY.Dr!GQ4.ToString), Val(structY.Dr!GQ5.ToString), Val(structY.Dr!GQ6.ToString), Val(structY.Dr!GQ7.ToString), Val(structY.Dr!GQ8.ToString), Val(structY.Dr!GQ9.ToString), Val(structY.Dr!GQ10.ToString)}
                            UpDtGGOODMastGarment(structY.Dr!GOODS, TmpArr, ADDITION, IIf(GFlag = BILL_IN Or GFlag = RET_SALE, "P", "S"))
                        Catch
                        End Try
                        Try   '----ADD ON 03-07-23
                            DBQuery(structY.Con, "UPDATE GGOODDET SET GTEXT1 = '" & structY.Dr!GTEXT1.ToString.Replace("'", "''") & "',GTEXT2 = '" & structY.Dr!GTEXT2.ToString.Replace("'", "''") & "',GTEXT3 = '" & structY.Dr!GTEXT3.ToString.Replace("'", "''") & "',GTEXT4 = '" & structY.Dr!GTEXT4.ToString.Replace("'", "''") & "',GTEXT5 = '" & structY.Dr!GTEXT5.ToString.Replace("'", "''") & "',GTEXT6 = '" & structY.Dr!GTEXT6.ToString.Replace("'", "''") & "',GTEXT7 = '" & structY.Dr!GTEXT7.ToString.Replace("'", "''") & "',GTEXT8 = '" & structY.Dr!GTEXT8.ToString.Replace("'", "''") & "',GNUMBER1 = " & structY.Dr!GNUMBER1 & ",GNUMBER2 = " & structY.Dr!GNUMBER2 & ",GNUMBER3 = " & structY.Dr!GNUMBER3 & ",GNUMBER4 = " & structY.Dr!GNUMBER4 & ",GDATE1 = '" & structY.Dr!GDATE1 & "',GDATE2= '" & structY.Dr!GDATE2 & "' WHERE SRNO=" & GDetTabID, False, True, "")
                        Catch
                        End Try
                        Try
                            DBQuery(structY.Con, "UPDATE GGOODDET SET REMARK = '" & structY.Dr!REMARK.ToString.Replace("'", "''") & "' WHERE SRNO = " & GDetTabID, False, True, "")
                        Catch
                        End Try
                        UpDtGGOODMast(structY.Dr!GOODS, CDbl(structY.Dr!QTY), ADDITION, CInt(structY.Dr!TYPE), GetGoodsFldType())
                    Loop
                End If

                DisposeCmd(structY.Cmd, structY.Dr, Nothing)

                FillGrid(-1)
                MsgBox("Record is Copied successfully ...", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
    End Sub

End Class
End Namespace
