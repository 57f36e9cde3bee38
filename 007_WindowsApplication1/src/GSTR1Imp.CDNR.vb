Imports myGTOOL
Imports WindowsApplication1.GSTOLModule

Partial Module GSTR1Imp

    Function SaveGSTR1_CDNR(ByVal RptLogFile As String, ByVal CMonth As Integer, Optional ByVal xDelFlag As Boolean = True, Optional ByVal IsAmend As Boolean = False, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByRef xLblCnt As Label = Nothing, Optional ByVal PartyJsonStr As String = "", Optional ByRef xpgbar1 As ProgressBar = Nothing) As Integer
        Dim sql As String = ""
        Dim itemTab As String = ""
        Dim itmTxnTab As String = ""
        Dim PName As String = ""
        Dim State As String = ""
        Dim Stype As String = ""
        Dim InvType As String = ""
        Dim rcount As Integer = 0
        Dim rcount2 As Integer = 0
        Dim Txval As Double = 0
        Dim Tiamt As Double = 0
        Dim Tsamt As Double = 0
        Dim Tcamt As Double = 0
        Dim CessAmt As Double = 0
        Dim tCquamt As Double = 0
        Dim tItemVal As Double = 0
        Dim totItemVal As Double = 0
        Dim adjItemVal As Double = 0
        Dim DiffVal As Double = 0
        Dim gstrat As Double = 0
        Dim IgstRate As Double = 0
        Dim CgstRate As Double = 0
        Dim SgstRate As Double = 0
        Dim CessAdVal As Double = 0

        Dim gstin As String()
        Dim jObj As Hashtable = Nothing
        Dim itms As ArrayList = Nothing
        Dim itm_det As Hashtable = Nothing
        Dim invs As ArrayList = Nothing
        Dim ntc As Hashtable = Nothing
        Dim ajson As Hashtable = Nothing

        Dim SaveReason As String = ""
        Dim NextDocId As Integer = 0

        Dim ajson_cdnr As Hashtable = Nothing

        Dim ntnum As String = ""
        Dim noteDate As String = "", onoteDate As String = ""

        Dim ItmDt As String = ""

        Dim nmonth As Integer = 0

        Dim aJsonStr As String = ""

        Try
            If Not My.Computer.FileSystem.FileExists(RptLogFile) Then
                MsgBox("GSTR1 CDN file not found !", MsgBoxStyle.Information)
                Return 0
            End If

            aJsonStr = My.Computer.FileSystem.ReadAllText(RptLogFile)

            Try
                ajson = CType(GSTOLModule.MyJson.parseValue(aJsonStr, 0), Hashtable)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information)
                Return 0
            End Try

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

        Try
            xPrgBar.Value = 0
            xPrgBar.Step = 1
            xPrgBar.Visible = True
            xLblCnt.Visible = True
        Catch ex As Exception
        End Try

        Try
            invs = ajson.Item("data")(IIf(IsAmend, "cdnra", "cdnr"))

            If Not IsNothing(invs) Then

                Try
                    xPrgBar.Maximum = invs.Count
                    xPrgBar.Visible = True
                    xPrgLbl.Visible = True
                Catch ex As Exception
                End Try

                If xDelFlag = True Then
                    Call GSTR2BImp.DeleteSalePur4Month(CMonth, "DBCRNOTE", "DBCRDATA", "NOTEID", "ASSFLAG<>1 AND OUTTYPE='O' AND INVTYPE NOT IN ('B2CS','B2CL','EXPORT','EXPWP','EXPWOP') AND ISAMEND=" & IIf(IsAmend, 1, 0), False, False)
                End If

                For i As Integer = 0 To invs.Count - 1
                    Application.DoEvents()
                    Try
                        xLblCnt.Text = i + 1 & "/" & invs.Count
                        xLblCnt.Update()
                    Catch ex As Exception
                    End Try
                    Try
                        xPrgBar.PerformStep()
                        xPrgBar.Update()
                    Catch ex As Exception
                    End Try
                    Try
                        xPrgLbl.Text = "GSTR-1 : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : CDNR : " & CType(invs(i), Hashtable).Item("ctin").ToString
                        xPrgLbl.Update()
                    Catch ex As Exception
                    End Try
                    Try
                        jObj = CType(invs(i), Hashtable)

                        itms = jObj.Item("nt")

                        State = GetStateName(Mid(jObj.Item("ctin").ToString, 1, 2))

                        PName = ""
                        Try
                            PName = GetGSTR1PartyName(PartyJsonStr, jObj.Item("ctin").ToString)
                            gstin = GetPartyDet("Recepient", jObj.Item("ctin").ToString, PName, State, "")
                        Catch ex As Exception
                        End Try

                        Try
                            xpgbar1.Maximum = itms.Count
                            xpgbar1.Value = 1
                            xpgbar1.Update()
                        Catch ex As Exception
                        End Try

                        For k As Integer = 0 To itms.Count - 1
                            Try
                                xpgbar1.Value = k + 1
                                xpgbar1.Update()
                            Catch ex As Exception
                            End Try

                            ItmDt = ""
                            noteDate = ""
                            onoteDate = ""

                            Try
                                Txval = 0
                                Tiamt = 0
                                Tsamt = 0
                                Tcamt = 0
                                CessAmt = 0
                                totItemVal = 0
                                tItemVal = 0
                                adjItemVal = 0
                                tCquamt = 0
                                DiffVal = 0

                                ajson_cdnr = itms(k)

                                itemTab = "DBCRNOTE"
                                itmTxnTab = "DBCRDATA"

                                Try
                                    Try
                                        If Not IsNothing(ajson_cdnr.Item("idt")) Then
                                            ItmDt = ajson_cdnr.Item("idt").ToString.Replace("-", "/")
                                        End If
                                    Catch ex As Exception
                                    End Try
                                    If Not IsNothing(ajson_cdnr.Item("nt_dt")) Then
                                        noteDate = ajson_cdnr.Item("nt_dt").ToString.Replace("-", "/")
                                    End If

                                    If Not IsNothing(ajson_cdnr.Item("ont_dt")) Then
                                        onoteDate = ajson_cdnr.Item("ont_dt").ToString.Replace("-", "/")
                                    End If
                                    nmonth = ToolModule.GetMon(noteDate, False)
                                Catch ex As Exception
                                End Try

                                ntnum = ""
                                Try
                                    ntnum = ajson_cdnr.Item("nt_num").ToString
                                Catch ex As Exception
                                End Try

                                NextDocId = MDBTool.GetNextId(StructM.Con, itemTab, "TabId")
                                sql = "INSERT INTO " & itemTab & " (TABID,ASSID) VALUES(" & NextDocId & "," & AssId & ")"
                                MDBTool.DBQuery(StructM.Con, sql, True)

                                Try
                                    MDBTool.DBQuery(StructM.Con, "UPDATE " & itemTab & " SET FINYEAR=" & CurrYear & " WHERE Tabid = " & NextDocId, False)
                                Catch ex As Exception
                                End Try
                                rcount += 1

                                Try
                                    If InvType.Trim = "" Then InvType = "B2B"
                                    Stype = IIf(State.ToUpper.Trim = AssState.ToUpper.Trim, "S", "I")
                                Catch ex As Exception
                                End Try


                                '============================= Update MASTER TABLE =================================''

                                Try
                                    SaveReason = GSTR1Imp.GetSaveReason(ajson_cdnr.Item("rsn"))
                                    If SaveReason = "" Then
                                        SaveReason = ajson_cdnr.Item("rsn")
                                    End If
                                    If SaveReason.IndexOf("-") >= 0 Then
                                        SaveReason = Mid(SaveReason, SaveReason.IndexOf("-") + 2)
                                    End If
                                Catch ex As Exception
                                End Try

                                Try
                                    sql = "UPDATE " & itemTab & " SET "
                                    sql &= "CMONTH=" & CMonth & ","
                                    sql &= "INVDATE=" & DateTool.SetDateInSaveFormat(ItmDt) & ",INVDATESTR = '" & Replace(ItmDt, "'", "''") & "',"
                                    sql &= "OCDDATE=" & DateTool.SetDateInSaveFormat(noteDate) & ",OCDDATESTR = '" & Replace(noteDate, "'", "''") & "',"
                                    Try
                                        sql &= "INVNO='" & Replace(CStr(ajson_cdnr.Item("inum")), "'", "''") & "',OCDNO='" & Replace(CStr(ajson_cdnr.Item("nt_num")), "'", "''") & "',"
                                    Catch ex As Exception
                                        sql &= "INVNO='',OCDNO='" & Replace(CStr(ajson_cdnr.Item("nt_num")), "'", "''") & "',"
                                    End Try

                                    sql &= "CDTYPE='" & Replace(CStr(ajson_cdnr.Item("ntty")), "'", "''") & "',REASON='" & Replace(SaveReason, "'", "''") & "',"

                                    sql &= "STYPE='" & Stype & "',INVTYPE='" & InvType & "',ISAMEND = " & IIf(IsAmend, 1, 0) & ","

                                    sql &= "OUTTYPE='O',INOUTTYPE='1',"
                                    sql &= "INVAUTO=1,ISGDETAIL=0"

                                    sql &= " WHERE Tabid=" & NextDocId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                    MDBTool.DBQuery(StructM.Con, "UPDATE " & itemTab & " SET ASSFLAG=0 WHERE Tabid=" & NextDocId, True)

                                    MDBTool.DBQuery(StructM.Con, "UPDATE " & itemTab & " SET POS='" & State & "' WHERE Tabid=" & NextDocId, False)
                                Catch ex As Exception
                                End Try

                                Try
                                    MDBTool.DBQuery(StructM.Con, "UPDATE " & itemTab & " SET CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',OCDMONTH= " & nmonth & " WHERE Tabid = " & NextDocId, False)
                                Catch ex As Exception
                                End Try

                                sql = "UPDATE " & itemTab & " SET EIRN='' WHERE Tabid=" & NextDocId
                                MDBTool.DBQuery(StructM.Con, sql, False)

                                Try
                                    If Not IsNothing(ajson_cdnr.Item("irn")) Then
                                        Dim irn As String = ajson_cdnr.Item("irn").ToString.Trim
                                        Dim irngendate As String = ajson_cdnr.Item("irngendate").ToString.Trim
                                        Dim srctyp As String = ajson_cdnr.Item("srctyp").ToString.Trim

                                        sql = "UPDATE " & itemTab & " SET "
                                        sql &= "EIRN='" & Replace(irn, "'", "''") & "',"
                                        sql &= "EIRNDATE=" & DateTool.SetDateInSaveFormat(irngendate.ToString.Replace("-", "/")) & ","
                                        sql &= "EIRNDTD = '" & Replace(irngendate, "'", "''") & "',"
                                        sql &= "ESRCTY='" & Replace(srctyp, "'", "''") & "'"
                                        sql &= " WHERE Tabid=" & NextDocId
                                        MDBTool.DBQuery(StructM.Con, sql, False)
                                    Else
                                        sql = "UPDATE " & itemTab & " SET EIRN='',EIRNDATE=0,EIRNDTD='',ESRCTY='' WHERE Tabid=" & NextDocId
                                        MDBTool.DBQuery(StructM.Con, sql, False)
                                    End If
                                Catch ex As Exception
                                End Try

                                Try
                                    If IsAmend Then
                                        sql = "UPDATE " & itemTab & " SET "
                                        sql &= "OMONTH=" & ToolModule.GetMon(onoteDate, False) & ","
                                        sql &= "OINVDATE=" & DateTool.SetDateInSaveFormat(onoteDate) & ",OINVDATESTR='" & Replace(onoteDate, "'", "''") & "',"
                                        sql &= "OINVNO='" & Replace(CStr(ajson_cdnr.Item("ont_num")), "'", "''") & "'"
                                        sql &= " WHERE Tabid=" & NextDocId
                                        MDBTool.DBQuery(StructM.Con, sql, True)
                                    End If
                                Catch ex As Exception
                                End Try

                                Try
                                    sql = "UPDATE " & itemTab & " SET "
                                    sql &= "PARTYID = " & gstin(0) & ",PGSTIN = '" & Replace(gstin(1), "'", "''") & "',"
                                    sql &= "PSTATE = '" & State & "',PSTATECODE = " & Val(GetStateCode(State)) & ","
                                    sql &= "PNAME = '" & Replace(gstin(2), "'", "''") & "'"
                                    sql &= " WHERE Tabid = " & NextDocId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                Catch ex As Exception
                                End Try

                                Try
                                    sql = "UPDATE " & itemTab & " SET "
                                    If ajson_cdnr.Item("diff_percent") = 0.65 Then
                                        sql &= "DIFFRATE= " & ajson_cdnr.Item("diff_percent")
                                    Else
                                        sql &= "DIFFRATE= " & 0
                                    End If
                                    sql &= " WHERE Tabid=" & NextDocId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                Catch ex As Exception
                                End Try

                                Try
                                    sql = "UPDATE " & itemTab & " SET "
                                    If Not IsNothing(ajson_cdnr.Item("chksum")) Then
                                        sql &= "CHECKSUM='" & Replace(CStr(IIf(ajson_cdnr.Item("chksum") <> "", ajson_cdnr.Item("chksum").ToString, "")), "'", "''") & "'"
                                    Else
                                        sql &= "CHECKSUM=''"
                                    End If
                                    sql &= " WHERE Tabid = " & NextDocId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                Catch ex As Exception
                                End Try

                                MDBTool.DBQuery(StructM.Con, "UPDATE  " & itemTab & " SET G1MARKIFF='N', GSTR1IFF='N' WHERE Tabid=" & NextDocId, False)

                                Try
                                    If Not IsNothing(ajson_cdnr.Item("chksum")) Then
                                        If CurrYear >= 2020 And AssRetPeriodQ4 = "Q" And (CMonth = 1 Or CMonth = 2) Then
                                            MDBTool.DBQuery(StructM.Con, "UPDATE " & itemTab & " SET GSTR1IFF='Y' WHERE Tabid = " & NextDocId, True)
                                        ElseIf CurrYear > 2020 Then
                                            If (AssRetPeriodQ1 = "Q" And (CMonth = 4 Or CMonth = 5)) Or (AssRetPeriodQ2 = "Q" And (CMonth = 7 Or CMonth = 8)) Or (AssRetPeriodQ3 = "Q" And (CMonth = 10 Or CMonth = 11)) Then
                                                MDBTool.DBQuery(StructM.Con, "UPDATE " & itemTab & " SET GSTR1IFF='Y' WHERE Tabid = " & NextDocId, True)
                                            End If

                                        End If
                                    End If
                                Catch ex As Exception
                                End Try

                                Try
                                    If IsNothing(ajson_cdnr.Item("chksum")) Then
                                        sql = "UPDATE " & itemTab & " SET "
                                        If Not IsNothing(ajson_cdnr.Item("flag")) Then
                                            sql &= "SAVEFLAG='" & IIf(ajson_cdnr.Item("flag") <> "", GetSaveAction(ajson_cdnr.Item("flag").ToString), "Upload") & "'"
                                        Else
                                            sql &= "SAVEFLAG='Upload'"
                                        End If
                                        sql &= " WHERE Tabid = " & NextDocId
                                        MDBTool.DBQuery(StructM.Con, sql, True)
                                    Else
                                        sql = "UPDATE " & itemTab & " SET "
                                        If Not IsNothing(ajson_cdnr.Item("flag")) Then
                                            sql &= "SAVEFLAG='" & IIf(ajson_cdnr.Item("flag") <> "", GetSaveAction(ajson_cdnr.Item("flag").ToString), "") & "'"
                                        Else
                                            sql &= "SAVEFLAG=''"
                                        End If
                                        sql &= " WHERE Tabid = " & NextDocId
                                        MDBTool.DBQuery(StructM.Con, sql, True)
                                    End If
                                Catch ex As Exception
                                End Try

                                Try
                                    sql = "UPDATE " & itemTab & " SET "
                                    If Not IsNothing(ajson_cdnr.Item("rchrg")) Then
                                        sql &= "ISREVCHARGE = " & IIf(ajson_cdnr.Item("rchrg").ToString.ToUpper.Trim = "YES" Or ajson_cdnr.Item("rchrg").ToString.ToUpper.Trim = "Y", 1, 0)
                                    Else
                                        sql &= "ISREVCHARGE = 0"
                                    End If
                                    sql &= " WHERE Tabid = " & NextDocId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                Catch ex As Exception
                                End Try

                                Try
                                    sql = "UPDATE " & itemTab & " SET "
                                    If Not IsNothing(jObj.Item("cfs")) Then
                                        sql &= "CFS= '" & Replace(jObj.Item("cfs").ToString.Trim, "'", "''") & "'"
                                    Else
                                        If IsNothing(ajson_cdnr.Item("chksum")) Then
                                            sql &= "CFS= ''"
                                        Else
                                            sql &= "CFS= 'Y'"
                                        End If
                                    End If
                                    sql &= " WHERE Tabid = " & NextDocId
                                    MDBTool.DBQuery(StructM.Con, sql, False)
                                Catch ex As Exception
                                End Try

                                Try
                                    If Not IsNothing(ajson_cdnr.Item("updby")) Then
                                        If ajson_cdnr.Item("updby") = "R" Then
                                            MDBTool.DBQuery(StructM.Con, "UPDATE " & itemTab & " SET JSONFLAG=2 WHERE Tabid = " & NextDocId, False)
                                        Else
                                            If IsNothing(ajson_cdnr.Item("chksum")) Then
                                                MDBTool.DBQuery(StructM.Con, "UPDATE " & itemTab & " SET JSONFLAG=0 WHERE Tabid = " & NextDocId, False)
                                            Else
                                                MDBTool.DBQuery(StructM.Con, "UPDATE " & itemTab & " SET JSONFLAG=1 WHERE Tabid = " & NextDocId, False)
                                            End If
                                        End If
                                    Else
                                        MDBTool.DBQuery(StructM.Con, "UPDATE " & itemTab & " SET JSONFLAG=0 WHERE Tabid = " & NextDocId, False)
                                    End If
                                Catch ex As Exception
                                End Try


                                Try
                                    sql = "UPDATE " & itemTab & " SET "
                                    If Not IsNothing(ajson_cdnr.Item("cflag")) Then
                                        sql &= "CFLAG = '" & Replace(ajson_cdnr.Item("cflag").ToString, "'", "''") & "'"
                                    Else
                                        sql &= "CFLAG = ''"
                                    End If
                                    sql &= " WHERE Tabid = " & NextDocId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                Catch ex As Exception
                                End Try

                                Try
                                    sql = "UPDATE " & itemTab & " SET "
                                    If Not IsNothing(ajson_cdnr.Item("updby")) Then
                                        sql &= "UPDBY = '" & Replace(ajson_cdnr.Item("updby").ToString, "'", "''") & "'"
                                    Else
                                        sql &= "UPDBY = ''"
                                    End If
                                    sql &= " WHERE Tabid = " & NextDocId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                Catch ex As Exception
                                End Try

                                Try
                                    sql = "UPDATE " & itemTab & " SET "
                                    If Not IsNothing(ajson_cdnr.Item("p_gst")) Then
                                        sql &= "ISPREGST = " & IIf(ajson_cdnr.Item("p_gst").ToString.ToUpper.Trim = "Y", 1, 0) & ""
                                    Else
                                        sql &= "ISPREGST = 0"
                                    End If
                                    sql &= " WHERE Tabid = " & NextDocId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                Catch ex As Exception
                                End Try

                                Try
                                    sql = "UPDATE " & itemTab & " SET "
                                    If Not IsNothing(ajson_cdnr.Item("inv_typ")) And InvType = "B2B" Then
                                        sql &= "GSTPAY='" & GSTR2AImp.GetInvTypeSave(ajson_cdnr.Item("inv_typ")) & "'"
                                    Else
                                        sql &= "GSTPAY = ''"
                                    End If
                                    sql &= " WHERE Tabid = " & NextDocId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                Catch ex As Exception
                                End Try

                                Dim items As ArrayList = ajson_cdnr.Item("itms")

                                For p As Integer = 0 To items.Count - 1
                                    Try
                                        ntc = items(p)
                                        If IsNothing(ntc.Item("itm_det")) Then
                                            Continue For
                                        Else
                                            itm_det = ntc.Item("itm_det")
                                        End If

                                        If itm_det.ContainsKey("txval") Then

                                            Try
                                                gstrat = Val(itm_det.Item("rt"))
                                                IgstRate = 0
                                                CgstRate = 0
                                                SgstRate = 0
                                                If State.ToUpper = AssState.ToUpper Then
                                                    CgstRate = gstrat / 2
                                                    SgstRate = gstrat / 2
                                                    Stype = "S"
                                                Else
                                                    IgstRate = gstrat
                                                    Stype = "I"
                                                End If
                                                CessAdVal = ToolModule.GetRoundedVal(ToolModule.GetRoundedVal(itm_det.Item("csamt"), 2, ToolModule.RoundType.Normal) * 100 / ToolModule.GetRoundedVal(itm_det.Item("txval"), 2, ToolModule.RoundType.Normal), 2, ToolModule.RoundType.Normal)
                                                tItemVal = Val(itm_det.Item("txval")) + Val(itm_det.Item("iamt")) + Val(itm_det.Item("camt")) + Val(itm_det.Item("samt")) + Val(itm_det.Item("csamt"))

                                            Catch ex As Exception
                                            End Try


                                            rcount2 = MDBTool.GetNextId(StructM.Con, itmTxnTab, "TabId")

                                            sql = "INSERT INTO " & itmTxnTab & " (TABID,ASSID,NOTEID) VALUES(" & rcount2 & "," & AssId & "," & NextDocId & ")"
                                            MDBTool.DBQuery(StructM.Con, sql, True)

                                            sql = "UPDATE " & itmTxnTab & " SET "
                                            sql &= "GSNAME = 'G',QTY = 1,"
                                            sql &= "RATE = " & Val(itm_det.Item("txval")) & ",DCVAL=" & Val(itm_det.Item("txval")) & ","
                                            sql &= "NETVAL = " & Val(itm_det.Item("txval")) & ",TDCVAL=" & tItemVal & ","


                                            sql &= "GSTRATE=" & gstrat & ","
                                            sql &= "IRATE = " & IgstRate & ",IAMT = " & Val(itm_det.Item("iamt")) & ","
                                            sql &= "CRATE = " & CgstRate & ",CAMT = " & Val(itm_det.Item("camt")) & ","
                                            sql &= "SRATE = " & SgstRate & ",SAMT = " & Val(itm_det.Item("samt")) & ","
                                            sql &= "CERATE=" & CessAdVal & ",CEAMT = " & Val(itm_det.Item("csamt"))

                                            sql &= " WHERE Tabid = " & rcount2

                                            MDBTool.DBQuery(StructM.Con, sql, True)

                                            Try
                                                If Not IsNothing(ntc.Item("num")) Then
                                                    sql = "UPDATE " & itmTxnTab & " SET ITEMNO='" & Replace(CStr(ntc.Item("num")), "'", "''") & "' WHERE Tabid = " & rcount2
                                                Else
                                                    sql = "UPDATE " & itmTxnTab & " SET ITEMNO='" & p + 1 & "' WHERE Tabid = " & rcount2
                                                End If
                                                MDBTool.DBQuery(StructM.Con, sql, True)
                                            Catch ex As Exception
                                            End Try

                                            Txval += Val(itm_det.Item("txval"))
                                            Tiamt += Val(itm_det.Item("iamt"))
                                            Tcamt += Val(itm_det.Item("camt"))
                                            Tsamt += Val(itm_det.Item("samt"))
                                            CessAmt += Val(itm_det.Item("csamt"))

                                            totItemVal += tItemVal

                                        End If
                                    Catch ex As Exception
                                    End Try

                                Next
                                tCquamt += ToolModule.GetRoundedVal(totItemVal, 2, ToolModule.RoundType.Normal)


                                DiffVal = ToolModule.GetRoundedVal(ajson_cdnr.Item("val"), 2, ToolModule.RoundType.Normal)
                                adjItemVal = DiffVal - tCquamt

                                Try
                                    sql = "UPDATE " & itemTab & " SET "
                                    sql &= "DCCOUNT = " & items.Count & ","
                                    sql &= "TOTALVAL = " & Val(ajson_cdnr.Item("val")) & ","
                                    sql &= "NETVAL = " & Txval & ",SAMT = " & Tsamt & ","
                                    sql &= "CAMT = " & Tcamt & ",IAMT = " & Tiamt & ","
                                    sql &= "CEAMT = " & CessAmt & ","
                                    sql &= "TVAL = " & Val(ajson_cdnr.Item("val"))
                                    sql &= " WHERE Tabid = " & NextDocId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                Catch ex As Exception
                                End Try

                                sql = "UPDATE " & itemTab & " SET TVAL = " & ToolModule.GetRoundedVal(DiffVal, 2, ToolModule.RoundType.Normal) & ",TADDVAL = " & ToolModule.GetRoundedVal(adjItemVal, 2, ToolModule.RoundType.Normal)
                                sql &= " WHERE Tabid = " & NextDocId
                                MDBTool.DBQuery(StructM.Con, sql, False)


                                MDBTool.DBQuery(StructM.Con, "UPDATE " & itemTab & " SET STYPE='" & Stype & "' WHERE Tabid = " & NextDocId, False)
                            Catch ex As Exception
                            End Try
                        Next

                    Catch ex As Exception
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Try
            xLblCnt.Text = ""
            xLblCnt.Update()
            xLblCnt.Visible = False
            xPrgLbl.Text = "GSTR-1 : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : " & rcount & " Number of CDNR " & IIf(IsAmend, "Amendment", "") & " record saved successfully ..."
            xPrgBar.Value = 0
            xPrgBar.Update()
            xpgbar1.Value = 0
            xpgbar1.Update()
        Catch ex As Exception
        End Try

        Return rcount
    End Function


End Module
