Imports System.Data.OleDb
Imports myGTOOL
Partial Module GSTR2BImp
    Public Sub CopyWebNoteToNew(Optional xCmonth As Integer = -1, Optional xCmonthStr As String = "")
        Dim sSql As String = ""
        Dim nTabId As Integer = 0
        Dim nNoteId As Integer = 0
        Try
            Dim SWhCmn As String = ""
            If xCmonth > 0 Then SWhCmn = " WHERE CMONTH = " & xCmonth : GoTo xyz
            If xCmonthStr <> "" Then SWhCmn = " WHERE " & xCmonthStr : GoTo xyz
xyz:
            Call UpdtDBNullField(StructM.Con, "GSTR2BMAST", "")
            Cmd = New OleDbCommand("Select * FROM GSTR2BMAST" & SWhCmn & IIf(SWhCmn.Trim = "", " WHERE ", " And ") & "LBLTITLE In ('CDNR','CDNRA') ORDER BY BILLDATE,PGSTIN,BILLNO", StructM.Con)
            Dr = Cmd.ExecuteReader
            Dim sgstType As String
            'Billno,Billdate,Partyname,Pgstin,Pstate,Totalval,Totalcgst,Totalsgst,Totaligst,Totalcess
            While Dr.Read
                If Dr!GENINVFLAG = 0 Then
                    nTabId = GetValue(StructM.Con, "SELECT TABID FROM IM2BNOTEMAST WHERE OCDDATESTR='" & NoteSqlText(Dr!BILLDATESTR.ToString.Trim) & "' AND PGSTIN='" & NoteSqlText(Dr!PGSTIN.ToString.Trim) & "' AND OCDNO='" & NoteSqlText(Dr!BILLNO.ToString.Trim) & "'", True)
                    If nTabId = 0 Then
                        nTabId = GetNextId(StructM.Con, "IM2BNOTEMAST", "TabId")
                        DBQuery(StructM.Con, "INSERT INTO IM2BNOTEMAST (TABID,ASSID) VALUES(" & nTabId & "," & AssId & ")", True)

                        sgstType = ""
                        Try
                            sgstType = Mid(Dr!CDTYPE.ToString, 1, 1).ToUpper
                        Catch
                            sgstType = "C"
                        End Try

                        Try
                            sSql = "UPDATE IM2BNOTEMAST SET "
                            sSql += "CMONTH=" & Val(Dr!CMONTH.ToString) & ",CMONTHSTR='" & NoteSqlText(Dr!CMONTHSTR) & "',OUTTYPE='I',INOUTTYPE=2,GSTYPE='G',INVAUTO=1,"
                            sSql += "OCDNO= '" & NoteSqlText(Dr!BILLNO.ToString.Trim) & "',OCDDATE= " & Val(Dr!BILLDATE.ToString) & ",OCDDATESTR= '" & NoteSqlText(Dr!BILLDATESTR.ToString.Trim) & "',OCDMONTH=" & Val(Dr!CMONTH.ToString) & ",CDTYPE='" & NoteSqlText(sgstType) & "',"
                            sSql += "REMARKS= '" & NoteSqlText(Dr!REMARK2B) & "',ISGDETAIL=0,POS= '" & NoteSqlText(Dr!POS) & "',"
                            sSql += "OMONTH=" & Val(Dr!OMONTH.ToString) & ",OMONTHSTR='" & NoteSqlText(Dr!OMONTHSTR) & "',INVNO='" & NoteSqlText(Dr!OISDNO) & "',"
                            sSql += "INVDATE=" & Dr!OISDDATE.ToString & ",INVDATESTR= '" & NoteSqlText(Dr!OISDDATESTR) & "',ISAMEND=" & Val(Dr!ISAMEND.ToString) & ","
                            sSql += "STYPE='" & NoteSqlText(Dr!SUPPLYTYPE) & "',ISREVCHARGE=" & Val(Dr!ISREVCHARGE.ToString) & ",INVTYPE = '" & IIf(Dr!LBLTITLE.ToString.Trim = "CDNRA", "B2BA", "B2B") & "',ISITC=" & IIf(Dr!ISITC.ToString = "Yes" Or Dr!ISITC.ToString = "ITC Claimed", 1, IIf(Dr!ISITC.ToString = "No" Or Dr!ISITC.ToString = "Not Eligible", 2, 0)) & ","
                            sSql += "PARTYID = '" & Val(Dr!PARTYID.ToString) & "',PGSTIN = '" & NoteSqlText(Dr!PGSTIN.ToString.Trim) & "',"
                            sSql += "PSTATE = '" & NoteSqlText(Dr!PSTATE) & "',PSTATECODE = " & Dr!PSTATECODE.ToString & ",PNAME = '" & Dr!PNAME.ToString.Replace("'", " ") & "',"
                            sSql += "TOTALVAL = " & Val(Dr!TOTALVAL.ToString) & ",TGSVAL = " & Val(Dr!NETVAL.ToString) & ",NETVAL = " & Val(Dr!NETVAL.ToString) & ",IAMT = " & Val(Dr!TOTALIGST.ToString) & ","
                            sSql += "CAMT = " & Val(Dr!TOTALCGST.ToString) & ",SAMT = " & Val(Dr!TOTALSGST.ToString) & ","
                            sSql += "CEAMT = " & Val(Dr!TOTALCESS.ToString) & ",TAIGST = " & Val(Dr!TAIGST.ToString) & ",TACGST = " & Val(Dr!TACGST.ToString) & ",FINYEAR=" & Dr!FINYEAR & ",OFINYEAR=" & Val(Dr!OFINYEAR.ToString) & ",FINYEARSTR='" & IIf(Dr!FINYEAR > 0, Dr!FINYEAR & "-" & Mid(Dr!FINYEAR + 1, 3, 2), "") & "',OFINYEARSTR='" & IIf(Val(Dr!OFINYEAR.ToString) > 0, Dr!OFINYEAR.ToString & "-" & Mid(Val(Dr!OFINYEAR.ToString) + 1, 3, 2), "") & "',"
                            sSql += "TASGST = " & Val(Dr!TASGST.ToString) & ",TACESS = " & Val(Dr!TACESS.ToString) & ",TVAL=" & Val(Dr!TOTALVAL.ToString) & ","
                            sSql += "SAVEFLAG='" & NoteSqlText(Dr!SAVEFLAG) & "',CFS='" & NoteSqlText(Dr!CFS) & "',DIFFRATE=" & Dr!DIFFRATE & ",REASON='" & NoteSqlText(Dr!REASON) & "',REFCDID=" & Dr!REFINVID & ",RECONFLAG='" & NoteSqlText(Dr!RECONFLAG2B) & "',CHK=" & Val(Dr!CHK.ToString) & ",ELIGIBLE='" & NoteSqlText(Dr!ELIGIBLE) & "'"
                            sSql += " WHERE Tabid = " & nTabId
                            DBQuery(StructM.Con, sSql, True)
                        Catch
                            DBQuery(StructM.Con, "DELETE FROM IM2BNOTEMAST WHERE Tabid = " & nTabId, False)
                            Continue While
                        End Try
                        Dim xITC As Integer = 1, xClaimMonth As Integer = Val(Dr!CMONTH.ToString)
                        Try
                            If Dr!ISITC.ToString = "Yes" And Dr!CREDITTAKENSTATUS.ToString.IndexOf("Credit taken") >= 0 Then
                                xITC = 1
                                If Val(Dr!CLAIMMONTH.ToString) > 0 Then xClaimMonth = Val(Dr!CLAIMMONTH.ToString) Else xClaimMonth = Val(Dr!CMONTH.ToString)
                            ElseIf Dr!ISITC.ToString = "No" Then
                                xITC = 2 : xClaimMonth = -1
                            Else
                                xITC = 0 : xClaimMonth = 0
                            End If
                        Catch
                        End Try

                        DBQuery(StructM.Con, "UPDATE IM2BNOTEMAST SET CLAIMMONTH=" & xClaimMonth & ", ISITC='" & xITC & "' WHERE Tabid = " & nTabId, False)
                    Else
                        Try
                            sSql = "UPDATE IM2BNOTEMAST SET "
                            sSql += "TOTALVAL = ROUND(TOTALVAL+" & Val(Dr!TOTALVAL.ToString) & ",2),NETVAL = ROUND(NETVAL+" & Val(Dr!NETVAL.ToString) & ",2),IAMT = ROUND(IAMT+" & Val(Dr!TOTALIGST.ToString) & ",2),"
                            sSql += "CAMT = ROUND(CAMT+" & Val(Dr!TOTALCGST.ToString) & ",2),SAMT = ROUND(SAMT+" & Val(Dr!TOTALSGST.ToString) & ",2),"
                            sSql += "CEAMT = ROUND(CEAMT+" & Val(Dr!TOTALCESS.ToString) & ",2),TAIGST = ROUND(TAIGST+" & Val(Dr!TAIGST.ToString) & ",2),TACGST = ROUND(TACGST +" & Val(Dr!TACGST.ToString) & ",2),"
                            sSql += "TASGST = ROUND(TASGST +" & Val(Dr!TASGST.ToString) & ",2),TACESS = ROUND(TACESS +" & Val(Dr!TACESS.ToString) & ",2),TVAL=ROUND(TVAL+" & Val(Dr!TOTALVAL.ToString) & ",2)"
                            sSql += " WHERE Tabid = " & nTabId
                            DBQuery(StructM.Con, sSql, True)
                            sSql = "UPDATE IM2BNOTEMAST SET "
                            sSql += "TGSVAL = ROUND(TGSVAL+" & Val(Dr!NETVAL.ToString) & ",2) WHERE Tabid = " & nTabId

                            DBQuery(StructM.Con, sSql, True)
                        Catch
                        End Try
                    End If

                    Try
                        sSql = "UPDATE IM2BNOTEMAST SET CFS='Y' WHERE Tabid = " & nTabId
                        DBQuery(StructM.Con, sSql, False)
                    Catch
                    End Try

                    nNoteId = GetNextId(StructM.Con, "IM2BNOTEDATA", "TabId")
                    DBQuery(StructM.Con, "INSERT INTO IM2BNOTEDATA (TABID,ASSID,NOTEID) VALUES(" & nNoteId & "," & AssId & "," & nTabId & ")", True)
                    sSql = ""
                    sSql = "UPDATE IM2BNOTEDATA SET "
                    sSql += "GSTYPE='G',"
                    sSql += "NETVAL = " & Dr!NETVAL & ","
                    sSql += "GSTRATE=" & Dr!GSTRATE & ","
                    sSql += "IRATE = " & IIf(Dr!TOTALIGST > 0, Dr!GSTRATE, 0) & ",IAMT = " & Dr!TOTALIGST & ","
                    sSql += "CRATE = " & IIf(Dr!TOTALCGST > 0, Math.Round(Dr!GSTRATE / 2, 2), 0) & ",CAMT = " & Dr!TOTALCGST & ","
                    sSql += "SRATE = " & IIf(Dr!TOTALSGST > 0, Math.Round(Dr!GSTRATE / 2, 2), 0) & ",SAMT = " & Dr!TOTALSGST & ","
                    sSql += "CERATE = 0,CEAMT = " & Dr!TOTALCESS & ","
                    sSql += "TAIGST = " & Dr!TAIGST & ",TACGST = " & Dr!TACGST & ","
                    sSql += "TASGST = " & Dr!TASGST & ",TACESS = " & Dr!TACESS & ","
                    sSql += "ELIGIBLE='" & NoteSqlText(Dr!ELIGIBLE) & "',"
                    sSql += "TDCVAL = " & Dr!TOTALVAL & ","
                    sSql += "CMONTH=" & Val(Dr!CMONTH.ToString) & ",PARTYID = " & Val(Dr!PARTYID.ToString) & ",REFNOTEID=" & Dr!REFINVID & ","
                    sSql += "OCDNO= '" & NoteSqlText(Dr!BILLNO) & "',OCDDATE= " & Val(Dr!BILLDATE.ToString) & ",INVDATESTR='" & NoteSqlText(Dr!BILLDATESTR.ToString.Trim) & "'"
                    sSql += " WHERE Tabid = " & nNoteId
                    DBQuery(StructM.Con, sSql, True)

                    Try
                        DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET GENINVFLAG=1 WHERE Tabid = " & Dr!TABID, False)
                    Catch
                    End Try
                End If
            End While
            MDBTool.DisposeCmd(Cmd, Dr, Nothing)
            Try
                Cmd = New OleDbCommand("SELECT * FROM IM2BNOTEMAST" & SWhCmn & " ORDER BY OCDDATE,PGSTIN,OCDNO", StructM.Con)
                Dr = Cmd.ExecuteReader
                Dim tVal As Double
                While Dr.Read
                    tVal = GetValue(StructM.Con, "SELECT SUM(TDCVAL) FROM IM2BNOTEDATA WHERE NOTEID=" & Dr!TABID, True)
                    If Dr!TVAL <> tVal Then
                        Dim atVal As Double = Math.Round(Dr!TVAL - tVal, 2)
                        DBQuery(StructM.Con, "UPDATE IM2BNOTEMAST SET TADDVAL=" & atVal & " WHERE Tabid = " & Dr!TABID, False)
                    End If
                End While
                MDBTool.DisposeCmd(Cmd, Dr, Nothing)
            Catch
                MDBTool.DisposeCmd(Cmd, Dr, Nothing)
            End Try
        Catch EX As Exception
            MDBTool.DisposeCmd(Cmd, Dr, Nothing)
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        UpdtDBNullField(StructM.Con, "IM2BNOTEMAST", IIf(xCmonth > 0, "CMONTH = " & xCmonth, xCmonthStr))
        UpdtDBNullField(StructM.Con, "IM2BNOTEDATA", IIf(xCmonth > 0, "CMONTH = " & xCmonth, xCmonthStr))
    End Sub

    Private Function NoteSqlText(ByVal v As Object) As String
        If v Is Nothing OrElse IsDBNull(v) Then Return ""
        Return v.ToString.Replace("'", "''")
    End Function
End Module
