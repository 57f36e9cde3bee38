' Imports the unregistered credit/debit note section ("cdnur") of a GSTR-1 JSON return into the
' DBCRNOTE and DBCRDATA tables, and returns how many note rows it created. SaveGSTR1_CDNUR reads
' and parses the file, may clear earlier rows for the month, and then handles each note in turn.
' For each note it inserts a bare DBCRNOTE row and fills it through a chain of separate UPDATE
' statements keyed on that row's TabId. Each usable item under the note becomes a DBCRDATA row
' linked back by NOTEID, and the item amounts are summed and written onto the note at the end.
' Nearly every step sits in its own Try with an empty Catch, so a failing field leaves its column
' unset while the import carries on.
Imports System.Data.OleDb
Imports myGTOOL
Imports Newtonsoft.Json

Partial Module GSTR1Imp
    ''' <summary>
    ''' Returns the count of DBCRNOTE rows inserted. CMonth is stamped on every note. xDelFlag
    ''' controls the pre-import delete, and IsAmend selects both which rows are deleted and whether
    ''' the original-note fields are written.
    ''' </summary>
    Public Function SaveGSTR1_CDNUR(ByVal RptLogFile As String, ByVal CMonth As Integer, Optional ByVal xDelFlag As Boolean = True, Optional ByVal IsAmend As Boolean = False, Optional ByRef xPrgBar As System.Windows.Forms.ProgressBar = Nothing, Optional ByRef xPrgLbl As System.Windows.Forms.Label = Nothing, Optional ByRef xLblCnt As System.Windows.Forms.Label = Nothing, Optional ByVal PartyJsonStr As String = "", Optional ByRef xpgbar1 As ProgressBar = Nothing) As Integer
        Dim dbcrnoteList As ArrayList
        Dim StrSql As String = ""
        Dim Cust_State As String = ""
        Dim posStr As String = ""
        Dim jtype As String = ""
        Dim Invtype As String = ""
        Dim ondt As String = ""
        Dim ntty As String = ""
        Dim cnt As Integer = 0
        Dim hItmId As Integer = 0
        Dim dcount As Integer = 0
        Dim jnetval As Double = 0
        Dim jiamt As Double = 0
        Dim jSamt As Double = 0
        Dim jcamt As Double = 0
        Dim jceamt As Double = 0
        Dim jtval As Double = 0
        Dim taxamt As Double = 0
        Dim jtaxsum As Double = 0
        Dim jtaddval As Double = 0
        Dim jtotamt As Double = 0
        Dim sumrate As Double = 0
        Dim sumcess As Double = 0
        Dim sumcessp As Double = 0
        Dim sumsrate As Double = 0
        Dim dcamt As Double = 0
        Dim Arr() As String
        Dim LogFile As Hashtable = Nothing
        Dim DetHash3 As Hashtable = Nothing
        Dim DetHash As Hashtable = Nothing
        Dim itmDetHash As Hashtable = Nothing
        Dim itmAr As ArrayList = Nothing
        Dim InvAr As ArrayList = Nothing
        Dim invdate As String = ""
        Dim ondate As String = ""
        Dim oindate As String = ""
        Dim ondtm As Integer = 0
        Dim HashLog As Hashtable = Nothing
        Dim GstinHash As Hashtable = Nothing
        Dim suptyp As String = ""
        Try

            ' A missing file shows a message and returns 0 before anything is touched. The message
            ' text names the B2CL file even though this routine reads cdnur data.
            If My.Computer.FileSystem.FileExists(RptLogFile) = False Then
                MsgBox("GSTR1 B2CL file not found !", MsgBoxStyle.Information)
                Return 0
            End If
            Dim VJsonStr As String = My.Computer.FileSystem.ReadAllText(RptLogFile)
            Try
                ' A parse failure is swallowed and leaves HashLog as Nothing. The indexing on the
                ' next statement then throws, the outer Catch shows the error, and the function
                ' returns 0.
                HashLog = MyJson.parseValue(VJsonStr, 0)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        Try
            ' The notes list is taken from the "data" object's "cdnur" array. If that key is
            ' absent the list is Nothing and nothing is deleted or imported.
            dbcrnoteList = HashLog("data")("cdnur")
            If Not IsNothing(dbcrnoteList) Then
                If xDelFlag = True Then
                    ' This runs once, before any new row is written, and only when xDelFlag is
                    ' set. It receives the note table, its item table, the linking NOTEID column
                    ' and a filter. The filter limits it to outward notes of the listed invoice
                    ' types whose ISAMEND matches the current IsAmend value.
                    DeleteSalePur4Month(CMonth, "DBCRNOTE", "DBCRDATA", "NOTEID", "OUTTYPE='O' AND INVTYPE IN ('B2CL','EXPORT','EXPWP','EXPWOP') AND ISAMEND=" & IIf(IsAmend = True, 1, 0), False, False)
                End If
                Try
                    ' Party details are fetched once and reused for every note. Elements 0, 1 and
                    ' 2 are later written as PARTYID, PGSTIN and PNAME.
                    Arr = GetPartyDet("Recepient", "", "CDNUR_PARTY", "", "")
                    For mI As Integer = 0 To dbcrnoteList.Count - 1
                        Try
                            ' Only the money accumulators are reset for each note. jtype,
                            ' Cust_State and the date strings carry over from the previous note
                            ' when the current note does not set them.
                            jnetval = 0
                            jiamt = 0
                            jSamt = 0
                            jcamt = 0
                            jceamt = 0
                            jtaxsum = 0
                            taxamt = 0
                            jtaddval = 0
                            jtval = 0
                            jtotamt = 0
                            DetHash3 = dbcrnoteList(mI)

                            Try
                                ' The place of supply comes from the sales invoice with the same
                                ' number, with quotes doubled for the SQL literal. It decides the
                                ' intra- or inter-state rate split applied to the items further
                                ' down.
                                Cust_State = MDBTool.GetValue(StructM.Con, "SELECT POS FROM SAINVMAST WHERE INVNO='" & Replace(DetHash3("inum"), "'", "''") & "'", True)
                                If Cust_State.Trim = "" Then Cust_State = posStr
                                Invtype = DetHash3("typ").ToString.ToUpper
                            Catch ex As Exception
                            End Try
                            Try
                                ' JSON dates such as 05-04-2023 become 05/04/2023 before they are
                                ' passed to DateTool and stored as text. A key that is missing
                                ' leaves the previous note's value in place.
                                If Not IsNothing(DetHash3("idt")) Then invdate = DetHash3("idt").ToString().Replace("-", "/")
                                If Not IsNothing(DetHash3("nt_dt")) Then ondate = DetHash3("nt_dt").ToString().Replace("-", "/")
                                If Not IsNothing(DetHash3("ont_dt")) Then oindate = DetHash3("ont_dt").ToString().Replace("-", "/")
                                ' The month of the note date is stored later as OCDMONTH. A
                                ' failure here is swallowed and ondtm keeps its last value.
                                ondtm = ToolModule.GetMon(ondate, False)
                            Catch ex As Exception
                            End Try


                            Try
                                ' A new TabId is taken and a row is inserted holding only the id
                                ' and AssId. Every later UPDATE for this note finds the row
                                ' through cnt.
                                cnt = MDBTool.GetNextId(StructM.Con, "DBCRNOTE", "TabId")
                                StrSql = "INSERT INTO DBCRNOTE (TABID,ASSID) VALUES(" & cnt & "," & AssId & ")"
                                MDBTool.DBQuery(StructM.Con, StrSql, True)
                                Try
                                    MDBTool.DBQuery(StructM.Con, "UPDATE DBCRNOTE SET FINYEAR=" & CurrYear & " WHERE Tabid = " & cnt, False)
                                Catch ex As Exception
                                End Try
                                ' The count rises only once the insert and the FINYEAR update have
                                ' returned without throwing, so it counts created note rows rather
                                ' than notes that were fully filled.
                                dcount += 1

                                StrSql = "UPDATE DBCRNOTE SET "
                                StrSql &= "CMONTH=" & CMonth & ","
                                StrSql &= "INVDATE=" & DateTool.SetDateInSaveFormat(invdate) & ",INVDATESTR='" & Replace(invdate, "'", "''") & "',"
                                StrSql &= "OCDDATE=" & DateTool.SetDateInSaveFormat(ondate) & ",OCDDATESTR='" & Replace(ondate, "'", "''") & "',"
                                StrSql += "INVNO='" & Replace(DetHash3("inum"), "'", "''") & "',OCDNO='" & Replace(DetHash3("nt_num"), "'", "''") & "',"
                                StrSql += "CDTYPE='" & Replace(DetHash3("ntty"), "'", "''") & "',REASON='" & ntty & "',"
                                ' jtype is assigned only inside the item loop, so at this point it
                                ' still holds the value from the previous note ("" for the first
                                ' note). The statement after the item loop writes STYPE again with
                                ' the value just computed.
                                StrSql += "STYPE='" & jtype & "',INVTYPE='" & Replace(Invtype, "'", "''") & "',ISAMEND=" & IIf(IsAmend = True, 1, 0) & ","
                                StrSql += "OUTTYPE='O',INOUTTYPE='1',"
                                StrSql += "INVAUTO=1,ISGDETAIL=0"
                                StrSql += " WHERE Tabid=" & cnt
                                MDBTool.DBQuery(StructM.Con, StrSql, True)
                                MDBTool.DBQuery(StructM.Con, "UPDATE DBCRNOTE SET ASSFLAG=0 WHERE Tabid=" & cnt, True)
                            Catch ex As Exception
                            End Try
                            Try
                                ' The month name and the note month are written in their own
                                ' statement, so a failure here does not undo the main field update
                                ' above.
                                MDBTool.DBQuery(StructM.Con, "UPDATE DBCRNOTE SET CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',OCDMONTH= " & ondtm & " WHERE Tabid = " & cnt, False)
                            Catch ex As Exception
                            End Try
                            Try
                                ' The e-invoice reference fields are cleared to empty values for
                                ' every imported note.
                                StrSql = "UPDATE DBCRNOTE SET EIRN='',EIRNDATE=0,EIRNDTD='',ESRCTY='' WHERE Tabid=" & cnt
                                MDBTool.DBQuery(StructM.Con, StrSql, False)
                            Catch
                            End Try
                            Try
                                ' Only amendment imports record the original note's month, date
                                ' and number, taken from ont_dt and ont_num.
                                If IsAmend = True Then
                                    StrSql = "UPDATE DBCRNOTE SET "
                                    StrSql += "OMONTH=" & ToolModule.GetMon(oindate, False) & ","
                                    StrSql += "OINVDATE=" & DateTool.SetDateInSaveFormat(oindate) & ",OINVDATESTR='" & Replace(oindate, "'", "''") & "',"
                                    StrSql += "OINVNO='" & Replace(DetHash3("ont_num"), "'", "''") & "'"
                                    StrSql += " WHERE Tabid=" & cnt
                                    MDBTool.DBQuery(StructM.Con, StrSql, True)
                                End If
                            Catch
                            End Try
                            Try
                                StrSql = "UPDATE DBCRNOTE SET "
                                ' Every note gets the same party, and its state is left blank with
                                ' a state code of 0.
                                StrSql += "PARTYID = " & Arr(0) & ",PGSTIN = '" & Replace(Arr(1), "'", "''") & "',"
                                StrSql += "PSTATE = '',PSTATECODE = 0,"
                                StrSql += "PNAME = '" & Replace(Arr(2), "'", "''") & "'"
                                StrSql += " WHERE Tabid = " & cnt
                                MDBTool.DBQuery(StructM.Con, StrSql, True)
                            Catch ex As Exception
                            End Try
                            Try
                                StrSql = "UPDATE DBCRNOTE SET "
                                ' Only a differential percentage of exactly 0.65 is kept. For
                                ' example, 0.65 is stored as 0.65, while 1 or a missing key stores
                                ' 0 (a missing key may instead throw, which this Try swallows).
                                If DetHash3("diff_percent") = 0.65 Then
                                    StrSql += "DIFFRATE= " & DetHash3("diff_percent")
                                Else
                                    StrSql += "DIFFRATE= " & 0
                                End If
                                StrSql += " WHERE Tabid=" & cnt
                                MDBTool.DBQuery(StructM.Con, StrSql, True)
                            Catch ex As Exception
                            End Try
                            Try
                                StrSql = "UPDATE DBCRNOTE SET "
                                If Not IsNothing(DetHash3("chksum")) Then
                                    StrSql += "CHECKSUM='" & IIf(DetHash3("chksum") <> "", DetHash3("chksum").ToString().Replace("'", "''"), "") & "'"
                                Else
                                    StrSql += "CHECKSUM=''"
                                End If
                                StrSql += " WHERE Tabid = " & cnt
                                MDBTool.DBQuery(StructM.Con, StrSql, True)
                            Catch ex As Exception
                            End Try
                            Try
                                StrSql = "UPDATE DBCRNOTE SET "
                                ' When LogFile holds a "cfs" value, that value is stored.
                                ' Otherwise CFS becomes 'Y' if the note carries a checksum and ''
                                ' if it does not.
                                If Not IsNothing(LogFile) AndAlso Not IsNothing(LogFile("cfs")) Then
                                    StrSql += "CFS= '" & LogFile("cfs").ToString().Trim().Replace("'", "''") & "'"
                                Else
                                    If Not IsNothing(DetHash3("chksum")) Then
                                        StrSql += "CFS= 'Y'"
                                    Else
                                        StrSql += "CFS= ''"
                                    End If
                                End If
                                StrSql += " WHERE Tabid = " & cnt
                                MDBTool.DBQuery(StructM.Con, StrSql, False)
                            Catch ex As Exception
                            End Try
                            Try
                                ' JSONFLAG is 1 exactly when the note has a "chksum" key and 0
                                ' otherwise.
                                If Not IsNothing(DetHash3("chksum")) Then
                                    MDBTool.DBQuery(StructM.Con, "UPDATE DBCRNOTE SET JSONFLAG=1 WHERE Tabid = " & cnt, False)
                                Else
                                    MDBTool.DBQuery(StructM.Con, "UPDATE DBCRNOTE SET JSONFLAG=0 WHERE Tabid = " & cnt, False)
                                End If
                            Catch
                            End Try
                            Try
                                ' A non-empty flag is mapped through GetSaveAction. When the flag
                                ' is missing or empty, a note without a checksum defaults to
                                ' 'Upload' and a note with a checksum defaults to ''.
                                If IsNothing(DetHash3("chksum")) Then
                                    StrSql = "UPDATE DBCRNOTE SET "
                                    If Not IsNothing(DetHash3("flag")) Then
                                        StrSql += "SAVEFLAG='" & IIf(DetHash3("flag") <> "", GetSaveAction(DetHash3("flag").ToString()), "Upload") & "'"
                                    Else
                                        StrSql += "SAVEFLAG='Upload'"
                                    End If
                                    StrSql += " WHERE Tabid = " & cnt
                                    MDBTool.DBQuery(StructM.Con, StrSql, True)
                                Else
                                    StrSql = "UPDATE DBCRNOTE SET "
                                    If Not IsNothing(DetHash3("flag")) Then
                                        StrSql += "SAVEFLAG='" & IIf(DetHash3("flag") <> "", GetSaveAction(DetHash3("flag").ToString()), "") & "'"
                                    Else
                                        StrSql += "SAVEFLAG=''"
                                    End If
                                    StrSql += " WHERE Tabid = " & cnt
                                    MDBTool.DBQuery(StructM.Con, StrSql, True)
                                End If
                            Catch
                            End Try
                            Try
                                StrSql = "UPDATE DBCRNOTE SET "
                                If Not IsNothing(DetHash3("rchrg")) Then
                                    ' Both "YES" and "Y" count as reverse charge, compared after
                                    ' trimming and ignoring case. Any other value, or a missing
                                    ' key, stores 0.
                                    StrSql += "ISREVCHARGE = " & IIf(DetHash3("rchrg").ToString().ToUpper().Trim() = "YES" Or DetHash3("rchrg").ToString().ToUpper().Trim() = "Y", 1, 0)
                                Else
                                    StrSql += "ISREVCHARGE = 0"
                                End If
                                StrSql += " WHERE Tabid = " & cnt
                                MDBTool.DBQuery(StructM.Con, StrSql, True)
                            Catch
                            End Try
                            Try
                                StrSql = "UPDATE DBCRNOTE SET "
                                If Not IsNothing(DetHash3("p_gst")) Then
                                    ' Only "Y" marks a pre-GST note. Unlike the reverse-charge
                                    ' check, "YES" stores 0 here.
                                    StrSql += "ISPREGST = " & IIf(DetHash3("p_gst").ToString().ToUpper().Trim() = "Y", 1, 0) & ""
                                Else
                                    StrSql += "ISPREGST = 0"
                                End If
                                StrSql += " WHERE Tabid = " & cnt
                                MDBTool.DBQuery(StructM.Con, StrSql, True)
                            Catch
                            End Try

                            ' If "itms" is missing, reading Count throws. The per-note Catch then
                            ' skips all item rows and the totals for this note, but the note row
                            ' it already wrote is kept.
                            itmAr = DetHash3("itms")
                            For X As Integer = 0 To itmAr.Count - 1
                                Try
                                    DetHash = itmAr(X)
                                    ' Items are skipped when they have no itm_det, have no txval,
                                    ' or have a txval of zero. A skipped item gets no DBCRDATA row
                                    ' and adds nothing to the totals.
                                    If IsNothing(DetHash("itm_det")) Then Continue For
                                    itmDetHash = DetHash("itm_det")
                                    If itmDetHash.ContainsKey("txval") Then
                                        If Val(itmDetHash("txval")) = 0.0 Then Continue For
                                    Else
                                        Continue For
                                    End If
                                    Try
                                        sumrate = Val(itmDetHash("rt"))
                                        ' The place of supply is compared with AssState, ignoring
                                        ' case. If they match, the rate is split evenly, so rt 18
                                        ' gives CRATE 9, SRATE 9, IRATE 0 and jtype "S". If they
                                        ' differ, IRATE takes the full 18 and jtype becomes "I".
                                        If Cust_State.ToUpper = AssState.ToUpper Then
                                            sumcessp = sumrate / 2
                                            sumsrate = sumrate / 2
                                            sumcess = 0
                                            jtype = "S"
                                        Else
                                            sumcess = sumrate
                                            sumcessp = 0
                                            sumsrate = 0
                                            jtype = "I"
                                        End If
                                        ' The cess rate is derived as a percentage of the taxable
                                        ' value, each input being rounded to 2 places first. For
                                        ' example, csamt 12 on txval 1000 gives 12*100/1000 = 1.2.
                                        ' The zero check above means txval is nonzero here.
                                        dcamt = ToolModule.GetRoundedVal((ToolModule.GetRoundedVal(itmDetHash("csamt"), 2, ToolModule.RoundType.Normal) * 100) / ToolModule.GetRoundedVal(itmDetHash("txval"), 2, ToolModule.RoundType.Normal), 2, ToolModule.RoundType.Normal)

                                        ' This is the line's taxable value plus its four tax amounts.
                                        ' For example, txval 1000 with iamt 180 and no other tax
                                        ' gives 1180. It is stored as TDCVAL and summed into
                                        ' jtaxsum.
                                        taxamt = Val(itmDetHash("txval")) + Val(itmDetHash("iamt")) + Val(itmDetHash("camt")) + Val(itmDetHash("samt")) + Val(itmDetHash("csamt"))
                                    Catch ex As Exception
                                    End Try
                                    ' The item row is inserted with NOTEID = cnt, which ties it to
                                    ' the current note. Its other fields are filled by the update
                                    ' that follows.
                                    hItmId = MDBTool.GetNextId(StructM.Con, "DBCRDATA", "TabId")
                                    StrSql = "INSERT INTO DBCRDATA (TABID,ASSID,NOTEID) VALUES(" & hItmId & "," & AssId & "," & cnt & ")"
                                    MDBTool.DBQuery(StructM.Con, StrSql, True)

                                    StrSql = "UPDATE DBCRDATA SET "
                                    StrSql += "GSNAME = '',QTY = 1,"
                                    ' Each item is stored as one unit, so RATE, DCVAL and NETVAL
                                    ' all equal txval.
                                    StrSql += "RATE = " & Val(itmDetHash("txval")) & ",DCVAL=" & Val(itmDetHash("txval")) & ","
                                    StrSql += "NETVAL = " & Val(itmDetHash("txval")) & ",TDCVAL=" & taxamt & ","
                                    StrSql += "GSTRATE=" & sumrate & ","
                                    StrSql += "IRATE = " & sumcess & ",IAMT = " & Val(itmDetHash("iamt")) & ","
                                    StrSql += "CRATE = " & sumcessp & ",CAMT = " & Val(itmDetHash("camt")) & ","
                                    StrSql += "SRATE = " & sumsrate & ",SAMT = " & Val(itmDetHash("samt")) & ","
                                    StrSql += "CERATE=" & dcamt & ",CEAMT = " & Val(itmDetHash("csamt"))
                                    StrSql += " WHERE Tabid = " & hItmId
                                    MDBTool.DBQuery(StructM.Con, StrSql, True)
                                    Try
                                        If Not IsNothing(DetHash("num")) Then
                                            StrSql = "UPDATE DBCRDATA SET ITEMNO='" & Replace(DetHash("num"), "'", "''") & "' WHERE Tabid = " & hItmId
                                        Else
                                            ' When the item has no "num", its position is used,
                                            ' counting from 1: the first item gets ITEMNO 1.
                                            StrSql = "UPDATE DBCRDATA SET ITEMNO='" & X + 1 & "' WHERE Tabid = " & hItmId
                                        End If
                                        MDBTool.DBQuery(StructM.Con, StrSql, True)
                                    Catch ex As Exception
                                    End Try
                                    ' The sums run only after the item row has been written. An
                                    ' exception earlier in this item drops it from the note totals
                                    ' as well.
                                    jnetval = jnetval + Val(itmDetHash("txval"))

                                    jiamt = jiamt + Val(itmDetHash("iamt"))
                                    jcamt = jcamt + Val(itmDetHash("camt"))
                                    jSamt = jSamt + Val(itmDetHash("samt"))
                                    jceamt = jceamt + Val(itmDetHash("csamt"))
                                    jtaxsum += taxamt
                                Catch ex As Exception
                                End Try
                            Next

                            ' jtval starts each note at 0, so it ends up as the rounded sum of the
                            ' item values including tax. For example, two items of 1180 and 590
                            ' give 1770.
                            jtval = jtval + ToolModule.GetRoundedVal(jtaxsum, 2, ToolModule.RoundType.Normal)
                            jtotamt = ToolModule.GetRoundedVal(DetHash3("val"), 2, ToolModule.RoundType.Normal)
                            ' The gap between the note's declared value and its item sum is stored
                            ' as TADDVAL. For example, val 1800 against items totalling 1770 gives
                            ' 30, and a match gives 0.
                            jtaddval = jtotamt - jtval
                            Try
                                StrSql = "UPDATE DBCRNOTE SET "
                                ' DCCOUNT is the raw length of the item array, which includes
                                ' items skipped for a missing or zero txval.
                                StrSql += "DCCOUNT = " & itmAr.Count & ","
                                StrSql += "TOTALVAL = " & Val(DetHash3("val")) & ","
                                StrSql += "NETVAL = " & jnetval & ",SAMT = " & jSamt & ","
                                StrSql += "CAMT = " & jcamt & ",IAMT = " & jiamt & ","
                                StrSql += "CEAMT = " & jceamt & ","
                                StrSql += "TVAL = " & Val(DetHash3("val"))
                                StrSql += " WHERE Tabid = " & cnt
                                MDBTool.DBQuery(StructM.Con, StrSql, True)
                            Catch ex As Exception
                            End Try
                            ' This overwrites the TVAL written just above with val rounded to 2
                            ' places and stores the rounded difference. It sits outside any inner
                            ' Try, so a failure here goes to the per-note Catch.
                            StrSql = "UPDATE DBCRNOTE SET TVAL = " & ToolModule.GetRoundedVal(jtotamt, 2, ToolModule.RoundType.Normal) & ",TADDVAL = " & ToolModule.GetRoundedVal(jtaddval, 2, ToolModule.RoundType.Normal)
                            StrSql += " WHERE Tabid = " & cnt
                            MDBTool.DBQuery(StructM.Con, StrSql, False)
                            ' STYPE is rewritten with the last split decided in the item loop. A
                            ' note with no usable items keeps whatever jtype the previous note
                            ' left.
                            MDBTool.DBQuery(StructM.Con, "UPDATE DBCRNOTE SET STYPE='" & jtype & "' WHERE Tabid = " & cnt, False)

                        Catch ex As Exception
                        End Try
                    Next
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                End Try
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' Notes that failed after their insert are still counted, and the value is 0 when the
        ' notes list could not be read.
        Return dcount
    End Function

End Module
