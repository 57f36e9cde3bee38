Imports myGTOOL.MDBTool
Imports Newtonsoft.Json
Partial Module GSTR2BImp

    Public Sub CopyWebInvoiceToNew(Optional xCmonth As Integer = -1, Optional xCmonthStr As String = "")
        Dim sSql$ = ""
        Dim INVId As Integer = 0
        Dim DataId As Integer = 0
        Dim WHERECLAUSE As String = ""


        If xCmonth > 0 Then
            WHERECLAUSE = " WHERE CMONTH = " & xCmonth
        ElseIf xCmonthStr <> "" Then
            WHERECLAUSE = " WHERE " & xCmonthStr
        End If

        Try
            UpdtDBNullField(StructM.Con, "GSTR2BMAST", "")
            Cmd = New OleDb.OleDbCommand("SELECT * FROM GSTR2BMAST" & WHERECLAUSE & IIf(WHERECLAUSE.Trim = "", " WHERE ", " AND ") & "LBLTITLE IN ('B2B','B2BA') ORDER BY BILLDATE,PGSTIN,BILLNO", StructM.Con)
            Dr = Cmd.ExecuteReader
            Do While Dr.Read
                If Dr!GENINVFLAG = 0 Then
                    INVId = GetValue(StructM.Con, "SELECT TABID FROM IM2BMAST WHERE INVDATESTR='" & SqlTextLiteral(Dr!BILLDATESTR.ToString.Trim) & "' AND PGSTIN='" & SqlTextLiteral(Dr!PGSTIN.ToString.Trim) & "' AND INVNO='" & SqlTextLiteral(Dr!BILLNO.ToString.Trim) & "'", True)

                    If INVId = 0 Then
                        INVId = GetNextId(StructM.Con, "IM2BMAST", "TabId")
                        DBQuery(StructM.Con, "INSERT INTO IM2BMAST (TABID,ASSID) VALUES(" & INVId & "," & AssId & ")", True)

                        Try
                            sSql = "UPDATE IM2BMAST SET "
                            sSql += "CMONTH=" & Val(Dr!CMONTH.ToString) & ",CMONTHSTR='" & SqlTextLiteral(Dr!CMONTHSTR.ToString) & "',INVTYPE='1',GSTYPE='G',"
                            sSql += "INVNO= '" & SqlTextLiteral(Dr!BILLNO.ToString.Trim) & "',INVDATE= " & Val(Dr!BILLDATE.ToString) & ",INVDATESTR= '" & SqlTextLiteral(Dr!BILLDATESTR.ToString.Trim) & "',CDTYPE='" & SqlTextLiteral(Dr!CDTYPE.ToString) & "',OCDTYPE='" & SqlTextLiteral(Dr!OCDTYPE.ToString) & "',"
                            sSql += "CATEGORY='',LBLTITLE= '" & SqlTextLiteral(Dr!LBLTITLE.ToString) & "',ISGDETAIL=0,POS= '" & SqlTextLiteral(Dr!POS.ToString) & "',"

                            sSql += "OMONTH=" & Val(Dr!OMONTH.ToString) & ",OMONTHSTR='" & SqlTextLiteral(Dr!OMONTHSTR.ToString) & "',OINVNO='" & SqlTextLiteral(Dr!OISDNO.ToString) & "',"
                            sSql += "OINVDATE=" & Dr!OISDDATE.ToString & ",OINVDATESTR= '" & SqlTextLiteral(Dr!OISDDATESTR.ToString) & "',ISAMEND=" & Val(Dr!ISAMEND.ToString) & ",FLAG=0,GSTPAY='Regular',"

                            sSql += "INVTITLE='" & SqlTextLiteral(Dr!SUPPLYTYPE.ToString) & "',ECOMMNAME= '',MERCHID='',ISREVCHARGE=" & Val(Dr!ISREVCHARGE.ToString) & ",INVLBL = '" & SqlTextLiteral(Dr!LBLTITLE.ToString) & "',ISITC=" & IIf(Dr!ISITC.ToString = "Yes" Or Dr!ISITC.ToString = "ITC Claimed", 1, IIf(Dr!ISITC.ToString = "No" Or Dr!ISITC.ToString = "Not Eligible", 2, 0)) & ","

                            sSql += "PARTYID = " & Val(Dr!PARTYID.ToString) & ",PGSTIN = '" & SqlTextLiteral(Dr!PGSTIN.ToString.Trim) & "',"
                            sSql += "PSTATE = '" & SqlTextLiteral(Dr!PSTATE.ToString) & "',PSTATECODE = " & Dr!PSTATECODE.ToString & ","
                            sSql += "PNAME = '" & Dr!PNAME.ToString.Replace("'", " ") & "',"

                            sSql += "GSCOUNT =1,TOTALVAL = " & Val(Dr!TOTALVAL.ToString) & ",GST = " & Val(Dr!TOTALVAL.ToString) & ",NETVAL = " & Val(Dr!NETVAL.ToString) & ",TOTALIGST = " & Val(Dr!TOTALIGST.ToString) & ","
                            sSql += "TOTALCGST = " & Val(Dr!TOTALCGST.ToString) & ",TOTALSGST = " & Val(Dr!TOTALSGST.ToString) & ",GOODSVAL=" & Val(Dr!NETVAL.ToString) & ","
                            sSql += "TOTALCESS = " & Val(Dr!TOTALCESS.ToString) & ",TAIGST = " & Val(Dr!TAIGST.ToString) & ",TACGST = " & Val(Dr!TACGST.ToString) & ",FINYEAR=" & Dr!FINYEAR & ",OFINYEAR=" & Val(Dr!OFINYEAR.ToString) & ",FINYEARSTR='" & SqlTextLiteral(IIf(Dr!FINYEAR > 0, Dr!FINYEAR & "-" & Mid(Dr!FINYEAR + 1, 3, 2), "").ToString) & "',OFINYEARSTR='" & SqlTextLiteral(IIf(Val(Dr!OFINYEAR.ToString) > 0, Dr!OFINYEAR.ToString & "-" & Mid(Val(Dr!OFINYEAR.ToString) + 1, 3, 2), "").ToString) & "',"
                            sSql += "TASGST = " & Val(Dr!TASGST.ToString) & ",TACESS = " & Val(Dr!TACESS.ToString) & ",INVTOTALVAL=" & Val(Dr!TOTALVAL.ToString) & ",INVMONTH=" & Dr!INVMONTH & ","
                            sSql += "REVIGST=" & Val(Dr!TAIGST.ToString) & ",REVCGST=" & Val(Dr!TACGST.ToString) & ",REVSGST=" & Val(Dr!TASGST.ToString) & ",REVCESS=" & Val(Dr!TACESS.ToString) & ","

                            sSql += "SAVEFLAG='" & SqlTextLiteral(Dr!SAVEFLAG.ToString) & "',CFS='" & SqlTextLiteral(Dr!CFS.ToString) & "',DIFFRATE=" & Dr!DIFFRATE & ",RECREASON='" & SqlTextLiteral(Dr!REASON.ToString) & "',REFINVID=" & Dr!REFINVID & ",RECONFLAG='" & SqlTextLiteral(Dr!RECONFLAG2B.ToString) & "',CHK=" & Val(Dr!CHK.ToString) & ",ELIGIBLE='" & SqlTextLiteral(Dr!ELIGIBLE.ToString) & "'"

                            sSql += " WHERE Tabid = " & INVId

                            DBQuery(StructM.Con, sSql, True)
                        Catch
                            DBQuery(StructM.Con, "DELETE FROM IM2BMAST WHERE Tabid = " & INVId, False)
                            Continue Do
                        End Try

                        Dim sISCESS As Integer = 1
                        Dim sCLAIMMONTH As Integer = Val(Dr!CMONTH.ToString)
                        Try
                            If Dr!ISITC.ToString = "Yes" And Dr!CREDITTAKENSTATUS.ToString.IndexOf("Credit taken") >= 0 Then
                                sISCESS = 1
                                If Val(Dr!CLAIMMONTH.ToString) > 0 Then
                                    sCLAIMMONTH = Val(Dr!CLAIMMONTH.ToString)
                                Else
                                    sCLAIMMONTH = Val(Dr!CMONTH.ToString)
                                End If

                            ElseIf Dr!ISITC.ToString = "No" Then
                                sISCESS = 2
                                sCLAIMMONTH = -1
                            Else
                                sISCESS = 0
                                sCLAIMMONTH = 0
                            End If
                        Catch
                        End Try
                        DBQuery(StructM.Con, "UPDATE IM2BMAST SET CLAIMMONTH=" & sCLAIMMONTH & ", ISITC=" & sISCESS & " WHERE Tabid = " & INVId, False)
                        DBQuery(StructM.Con, "UPDATE IM2BMAST Set INVTOTALVAL=" & Val(Dr!INVTOTALVAL.ToString) & " WHERE Tabid = " & INVId, True)
                    Else
                        Try
                            sSql = "UPDATE IM2BMAST Set "
                            sSql += "GSCOUNT=GSCOUNT+1, NETVAL = ROUND(NETVAL + " & Val(Dr!NETVAL.ToString) & ", 2), TOTALIGST = ROUND(TOTALIGST + " & Val(Dr!TOTALIGST.ToString) & ", 2), "
                            sSql += "TOTALCGST = ROUND(TOTALCGST+" & Val(Dr!TOTALCGST.ToString) & ", 2),TOTALSGST = ROUND(TOTALSGST+" & Val(Dr!TOTALSGST.ToString) & ",2),"
                            sSql += "TOTALCESS = ROUND(TOTALCESS+" & Val(Dr!TOTALCESS.ToString) & ",2),TAIGST = ROUND(TAIGST+" & Val(Dr!TAIGST.ToString) & ",2),TACGST = ROUND(TACGST +" & Val(Dr!TACGST.ToString) & ",2),"
                            sSql += "TASGST = ROUND(TASGST +" & Val(Dr!TASGST.ToString) & ",2),TACESS = ROUND(TACESS +" & Val(Dr!TACESS.ToString) & ",2)"
                            sSql += " WHERE Tabid = " & INVId

                            DBQuery(StructM.Con, sSql, True)
                            sSql = "UPDATE IM2BMAST Set TOTALVAL = ROUND(TOTALVAL + " & Val(Dr!TOTALVAL.ToString) & ", 2) WHERE Tabid = " & INVId
                            DBQuery(StructM.Con, sSql, True)
                        Catch
                        End Try
                    End If
                    Try
                        sSql = "UPDATE IM2BMAST Set CFS='Y' WHERE Tabid = " & INVId
                        DBQuery(StructM.Con, sSql, False)
                    Catch
                    End Try

                    DataId = GetNextId(StructM.Con, "IM2BDATA", "TabId")

                    DBQuery(StructM.Con, "INSERT INTO IM2BDATA (TABID,ASSID,INVOICEID) VALUES(" & DataId & "," & AssId & "," & INVId & ")", True)

                    sSql = ""
                    sSql = "UPDATE IM2BDATA SET "
                    sSql += "GSTYPE = '',GSID=0,GSNAME = '',GSCODE = '',QTY =0,UNIT = '',RATE = 0,GSVAL=" & Dr!NETVAL & ",DISCOUNT = 0,"

                    sSql += "NETVAL = " & Dr!NETVAL & ","
                    sSql += "GSTRATE=" & Dr!GSTRATE & ","
                    sSql += "IRATE = " & IIf(Dr!TOTALIGST > 0, Dr!GSTRATE, 0) & ",IAMT = " & Dr!TOTALIGST & ","
                    sSql += "CRATE = " & IIf(Dr!TOTALCGST > 0, Math.Round(Dr!GSTRATE / 2, 2), 0) & ",CAMT = " & Dr!TOTALCGST & ","
                    sSql += "SRATE = " & IIf(Dr!TOTALSGST > 0, Math.Round(Dr!GSTRATE / 2, 2), 0) & ",SAMT = " & Dr!TOTALSGST & ","
                    sSql += "CERATE = 0,CEAMT = " & Dr!TOTALCESS & ","

                    sSql += "TAIGST = " & Dr!TAIGST & ",TACGST = " & Dr!TACGST & ","
                    sSql += "TASGST = " & Dr!TASGST & ",TACESS = " & Dr!TACESS & ","

                    sSql += "ELIGIBLE='" & SqlTextLiteral(Dr!ELIGIBLE.ToString) & "',"

                    sSql += "TGSVAL = " & Dr!TOTALVAL & ","
                    sSql += "NILRATED = 0,EXEMPTED = 0,AUTOCAL = 1,"
                    sSql += "NONGST = 0,GST = 0,"
                    sSql += "CMONTH=" & Val(Dr!CMONTH.ToString) & ",PARTYID = " & Val(Dr!PARTYID.ToString) & ","
                    sSql += "INVNO= '" & SqlTextLiteral(Dr!BILLNO.ToString) & "',INVDATE= " & Val(Dr!BILLDATE.ToString)
                    sSql += " WHERE Tabid = " & DataId
                    DBQuery(StructM.Con, sSql, True)
                    Try
                        DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET GENINVFLAG=1 WHERE Tabid = " & Dr!TABID, False)
                    Catch
                    End Try
                End If
            Loop

            DisposeCmd(Cmd, Dr, Nothing)
            Cmd = New OleDb.OleDbCommand("Select * FROM IM2BMAST" & WHERECLAUSE & " ORDER BY BILLDATE,PGSTIN,BILLNO", StructM.Con)
            Dr = Cmd.ExecuteReader
            Do While Dr.Read
                Try
                    Dim sTotTGSVAL As Double = GetValue(StructM.Con, "Select SUM(TGSVAL) FROM IM2BDATA WHERE INVOICEID=" & Dr!TABID, True)
                    If Dr!INVTOTALVAL <> sTotTGSVAL Then
                        Dim sAddLess As Double = Math.Round(Dr!INVTOTALVAL - sTotTGSVAL, 2)
                        DBQuery(StructM.Con, "UPDATE IM2BMAST Set " & IIf(sAddLess > 0, "ADD1=" & sAddLess & ",TADDVAL=" & sAddLess, "LESS1=" & Math.Abs(sAddLess) & ",TLESSVAL=" & Math.Abs(sAddLess)) & " WHERE Tabid = " & Dr!TABID, False)
                    End If
                Catch
                End Try
            Loop

            DisposeCmd(Cmd, Dr, Nothing)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            DisposeCmd(Cmd, Dr, Nothing)
        End Try

        UpdtDBNullField(StructM.Con, "IM2BMAST", IIf(xCmonth > 0, "CMONTH = " & xCmonth, xCmonthStr))
        UpdtDBNullField(StructM.Con, "IM2BDATA", IIf(xCmonth > 0, "CMONTH = " & xCmonth, xCmonthStr))
    End Sub

    Private Function SqlTextLiteral(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

End Module
