' Turns the delivery challans ticked in the challan grid into goods lines of the current purchase
' or sale bill, using OleDb on the shared connection in structY.Con. After two confirmations, a
' bill header row is created in the table named by PSTabID's table once, and each ticked challan's
' GGOODDET detail lines are copied under that header with CGST/SGST or IGST and cess recomputed.
' When the GDCCLUB setup is "Y", lines are merged into one row per goods item; otherwise each line
' is copied as it is. Stock masters may be updated, and each challan is then linked to the bill.
' Afterwards the goods grid, totals and challan panel are refreshed, whether or not the copy
' failed.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    '<------------ SAVING BUTTON STARTS HERE (BtnDSelect_Click)  ------------>
    Private Sub BtnDSelect_Click(sender As Object, e As EventArgs) Handles BtnDSelect.Click
        Dim Rec As Integer = 0
        Dim ChNo As String = ""
        ' Counts the ticked rows and builds a comma list of their challan numbers for the prompt;
        ' for example, ticking challans 12 and 15 gives Rec = 2 and ChNo = "12,15".
        For R As Integer = 0 To DgDCDet.RowCount - 1
            If DgDCDet(DgDMark.Name, R).Value = True Then
                Rec += 1
                ChNo += IIf(ChNo <> "", ",", "") & DgDCDet(DgDCNO.Name, R).Value.ToString.Trim
            End If
        Next
        Dim Msg As String = "You have selected " & Rec & " Delivery Challan record(s) ? " & vbCrLf & "'" & ChNo & "'" & vbCrLf & "Would you like to Continue ?"
        ' The first prompt defaults to No, so pressing Enter cancels; both prompts must be
        ' answered Yes before anything is written.
        If MsgBox(Msg, vbYesNo + vbDefaultButton2) <> vbYes Then Exit Sub
        If MsgBox("Are you sure ? ", vbYesNo) <> vbYes Then Exit Sub
        Dim Cmd As OleDbCommand = Nothing
        Dim Cmd1 As OleDbCommand = Nothing
        Dim RD As OleDbDataReader = Nothing
        Dim RD1 As OleDbDataReader = Nothing
        Try
            ' The header row is created only on the first save of this form, and PSTabID is kept
            ' for later saves. The insert writes just the key fields, and the update then fills
            ' the date, trading account and party.
            If InsertFlag = False Then
                PSTabID = GetNextId(structY.Con, PSTbName, -1)
                DBQuery(structY.Con, "INSERT INTO " & PSTbName & " (SRNO,STATUS,ENTFLAG,ALINK,BILL) VALUES (" & PSTabID & "," & NOCLR &
                "," & EntType & ",0,'" & TxtBILL.Text.Trim.Replace("'", "''") & "')", True, True, " SRNO=" & PSTabID)
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [DATE] = '" & DtDATE.SetDateInSaveFormat() & "',[TRADACC] = " & TradAccId &
                        ",[PARTY] = " & PartyID & ",[TRADENM] = '" & TxtTradAcNm.Text.Replace("'", "''") & "',[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "' WHERE [SRNO] = " & PSTabID, False, True, "")
                InsertFlag = True
            End If
            Dim CGST As Double, SGST As Double, AMTST As Double, CESS As Double, IGSTRT As Double, IGST As Double, CESSRT As Double, SGSTRT As Double
            For J As Integer = 0 To DgDCDet.RowCount - 1
                If DgDCDet(DgDMark.Name, J).Value = True Then
                    ' DTabid is a shared field that is overwritten for each ticked row and later
                    ' used to link that challan back to the bill.
                    DTabid = DgDCDet(DgDSRNO.Name, J).Value
                    Cmd = New OleDbCommand("SELECT * FROM GDELCHAL WHERE SRNO = " & DTabid, structY.Con)
                    RD = Cmd.ExecuteReader
                    ' Read is called before HasRows is checked, so RD sits on the challan's only
                    ' row for the field reads below.
                    RD.Read()
                    If RD.HasRows Then
                        ' Challan number and date are copied to the form only when exactly one
                        ' challan was ticked.
                        If Rec = 1 Then
                            TxtCHNO.Text = RD("CHNO").ToString.Trim
                            DtCHDATE.Text = DateModule.SetDateInShowFormat(RD("DATE").ToString)
                        End If
                        ' Order date, order number, transport, vehicle and package count are
                        ' filled only while still blank, so the first challan that has them wins.
                        ' Any read or convert error here is ignored, and the bill lines are still
                        ' copied.
                        Try
                            If DtORDDT.IsBlankDate("", False) = True Then DtORDDT.SetDateInShowFormat(RD("ORDDATE"), False)
                            If TxtORDNO.Text.Trim = "" Then TxtORDNO.Text = RD("ORDNO")
                            If TxtTransMod.Text.Trim = "" Then TxtTransMod.Text = RD("Transmod")
                            If TxtVehicleNo.Text.Trim = "" Then TxtVehicleNo.Text = RD("VehicleNo")
                            If txtNPack.Value = 0 Then txtNPack.Text = RD("NPACK")
                        Catch
                        End Try
                        ' A setup value of "Y" merges lines: each goods item gets one GGOODDET row
                        ' under the bill, and quantities and amounts from every challan are added
                        ' into it.
                        If GstTool.GSetupArr(GstTool.GDCCLUB) = "Y" Then
                            ' Source lines are the challan's own detail rows: inward challan rows
                            ' for a purchase and outward rows for a sale, selected by SLINK =
                            ' challan SRNO.
                            Cmd1 = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & IIf(OptionFlag = OPTPURCHASE, CHALL_IN, CHALL_OUT) & " AND SLINK = " & DTabid, structY.Con)
                            RD1 = Cmd1.ExecuteReader()
                            While RD1.Read
                                Try 'Insert query for grid
                                    ' A bill type index of 2 puts the whole rate into IGST; any
                                    ' other index splits it in half between the two state taxes.
                                    ' For example, GSTRATE 18 on a taxable value of 1000 gives
                                    ' IGST 180, or 9% twice = 90 + 90.
                                    If CboBTYPE.SelectedIndex = 2 Then
                                        IGSTRT = RD1("GSTRATE")
                                        IGST = Math.Round((RD1("GTAXABLE") * IGSTRT) / 100, 2)
                                        CGST = 0
                                        SGST = 0
                                        SGSTRT = 0
                                        AMTST = 0
                                    Else
                                        IGSTRT = 0
                                        IGST = 0
                                        CGST = Math.Round((RD1("GSTRATE")) / 2, 2) 'Sgst as cgst in txtrate11 in pur
                                        SGST = Math.Round((RD1("GTAXABLE") * CGST) / 100, 2)
                                        SGSTRT = Math.Round((RD1("GSTRATE")) / 2, 2)
                                        AMTST = Math.Round((RD1("GTAXABLE") * SGSTRT) / 100, 2)
                                    End If
                                    ' Cess applies in both cases; a CESSRT of 1 on 1000 gives 10.
                                    CESSRT = RD1("CESSRT")
                                    CESS = Math.Round((RD1("GTAXABLE") * CESSRT) / 100, 2)
                                    ' The lookup asks for an existing row of the same goods under
                                    ' this bill; a result of 0 is taken to mean there is none yet.
                                    GDetTabID = GetValue(structY.Con, "SELECT SRNO FROM GGOODDET WHERE FLAG = " & GFlag & " AND SLINK = " & PSTabID & " AND GOODS = " & RD1("GOODS"), True)
                                    If GDetTabID = 0 Then
                                        GDetTabID = GetNextId(structY.Con, "GGOODDET", -1)
                                        DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & GDetTabID & "," & GFlag & "," & GType & "," & PSTabID & ")", True, True, " SRNO=" & GDetTabID)
                                        ' A new merged row starts with zero quantity and amounts
                                        ' and takes its date and reference from the challan that
                                        ' first brings this goods item. The two half-rates are
                                        ' equal, so the CGSTRT/SGSTRT assignment gives the same
                                        ' value either way.
                                        DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & RD("DATE").ToString & "',[REFNO] = '" & RD("CHNO").ToString.Replace("'", "''") & "',[PARTY] = " & RD("Party") & ",[AGENT] = 0," &
                                                "[GOODS] = " & RD1("GOODS") & ",[GNAME] = '" & RD1("GNAME").ToString.Trim.Replace("'", "''") & "',[GCODE] = '" & RD1("GCODE").ToString.Replace("'", "''") & "'," &
                                                "[UNITSTR] = '" & RD1("UNITSTR").ToString.Replace("'", "''") & "',[GSTRATE] = " & RD1("GSTRATE") & "," &
                                                "[PARTYNM] = '" & RD1("PARTYNM").ToString.Replace("'", "''") & "',[QTY] = 0,[RATE] = 0,GTOT1 = 0," &
                                                "[GDISC] = 0,[DISCAMT] = 0,GTAXABLE = 0,TAXES = 2,TAXESTR = 'External'," &
                                                "CGSTRT = " & SGSTRT & ",SGSTRT = " & CGST & ",IGSTRT = " & IGSTRT & ",CESSRT = " & CESSRT & "," &
                                                "CGST = 0,SGST = 0,IGST = 0,CESS = 0,RATEWOTAX = 0,GROSSWOTAX = 0,AMTWITHTAX = 0,ROPT = 'R'" &
                                                " WHERE [SRNO] = " & GDetTabID, True, True, "")
                                    End If
                                    ' Quantity, gross, taxable value and each tax are added onto
                                    ' the merged row. The rate is overwritten here and
                                    ' recalculated below. Because + binds tighter than &,
                                    ' AMTWITHTAX adds the numeric sum, for example 1000 + 0 + 90 +
                                    ' 90 + 10 = 1190.
                                    DBQuery(structY.Con, "UPDATE GGOODDET SET [QTY] = QTY + " & RD1("QTY") & ",[RATE] = " & RD1("RATE") & ",GTOT1 = GTOT1 + " & RD1("GTOT1") & "," &
                                                "GTAXABLE = GTAXABLE + " & RD1("GTAXABLE") & ",CGST = CGST + " & AMTST & ",SGST = SGST + " & SGST & ",IGST = IGST + " & IGST & ",CESS = CESS + " & CESS & ",GROSSWOTAX = GROSSWOTAX + " & RD1("GTAXABLE") &
                                                ",AMTWITHTAX = AMTWITHTAX + " & RD1("GTAXABLE") + IGST + SGST + AMTST + CESS & " WHERE [SRNO] = " & GDetTabID, True, True, "")
                                    ' For purchases only, the row is flagged for input credit and
                                    ' BQTY is set to this line's value rather than added.
                                    If OptionFlag = OPTPURCHASE Then DBQuery(structY.Con, "UPDATE GGOODDET SET ITCVAL = 1,BQTY=" & RD1("BQTY") & " WHERE SRNO=" & GDetTabID, False, True, "")
                                    ' Stock is added to the goods master through
                                    ' GstTool.UpDtGGOODMast only when the matching setup is not
                                    ' "Y": GDCSTOCK for sales and GDCSTOCKIN for purchases.
                                    If (GstTool.GSetupArr(GstTool.GDCSTOCK) <> "Y" And OptionFlag = OPTSALES) Or (GstTool.GSetupArr(GstTool.GDCSTOCKIN) <> "Y" And OptionFlag = OPTPURCHASE) Then GstTool.UpDtGGOODMast(RD1("Goods"), RD1("qty"), ADDITION, GType, Nothing)
                                Catch
                                    ' Rethrowing sends any line error to the outer handler, which
                                    ' stops processing of all remaining challans.
                                    Throw
                                End Try
                            End While
                            ' The reader is closed before the next reader is opened on the same
                            ' connection.
                            DisposeCmd(Cmd1, RD1, Nothing)
                            'Grid Total goods qty in masters update
                            Cmd1 = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & GFlag & " AND SLINK = " & PSTabID, structY.Con)
                            RD1 = Cmd1.ExecuteReader()
                            While RD1.Read
                                ' Once everything is merged, each row's rate becomes total gross
                                ' divided by total quantity. For example, 10 units at a gross of
                                ' 500 plus 5 units at 300 gives 800 / 15 ≈ 53.33.
                                DBQuery(structY.Con, "UPDATE GGOODDET SET [RATE] = " & RD1("GTOT1") / RD1("QTY") & ",RATEWOTAX = " & RD1("GTOT1") / RD1("QTY") & " WHERE [SRNO] = " & RD1("SRNO"), True, True, "")
                            End While
                            DisposeCmd(Cmd1, RD1, Nothing)
                        Else
                            ' Without merging, every challan line becomes its own new bill row,
                            ' with quantity, rate and amounts copied directly and taxes recomputed
                            ' as above.
                            Cmd1 = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & IIf(OptionFlag = OPTPURCHASE, CHALL_IN, CHALL_OUT) & " AND SLINK = " & DTabid, structY.Con)
                            RD1 = Cmd1.ExecuteReader()
                            While RD1.Read
                                Try 'Insert query for grid
                                    If CboBTYPE.SelectedIndex = 2 Then
                                        IGSTRT = RD1("GSTRATE")
                                        IGST = Math.Round((RD1("GTAXABLE") * IGSTRT) / 100, 2)
                                        CGST = 0
                                        SGST = 0
                                        SGSTRT = 0
                                        AMTST = 0
                                    Else
                                        IGSTRT = 0
                                        IGST = 0
                                        CGST = Math.Round((RD1("GSTRATE")) / 2, 2) 'Sgst as cgst in txtrate11 in pur
                                        SGST = Math.Round((RD1("GTAXABLE") * CGST) / 100, 2)
                                        SGSTRT = Math.Round((RD1("GSTRATE")) / 2, 2)
                                        AMTST = Math.Round((RD1("GTAXABLE") * SGSTRT) / 100, 2)
                                    End If
                                    CESSRT = RD1("CESSRT")
                                    CESS = Math.Round((RD1("GTAXABLE") * CESSRT) / 100, 2)
                                    GDetTabID = GetNextId(structY.Con, "GGOODDET", -1)
                                    DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & GDetTabID & "," & GFlag & "," & GType & "," & PSTabID & ")", True, True, " SRNO=" & GDetTabID)
                                    DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & RD("DATE").ToString & "',[REFNO] = '" & RD("CHNO").ToString.Replace("'", "''") & "',[PARTY] = " & RD("Party") & ",[AGENT] = 0," &
                                            "[GOODS] = " & RD1("GOODS") & ",[GNAME] = '" & RD1("GNAME").ToString.Trim.Replace("'", "''") & "',[GCODE] = '" & RD1("GCODE").ToString.Replace("'", "''") & "'," &
                                            "[UNITSTR] = '" & RD1("UNITSTR").ToString.Replace("'", "''") & "',[GSTRATE] = " & RD1("GSTRATE") & "," &
                                            "[PARTYNM] = '" & RD1("PARTYNM").ToString.Replace("'", "''") & "',[QTY] = " & RD1("QTY") & ",[RATE] = " & RD1("RATE") & ",GTOT1 = " & RD1("GTOT1") & "," &
                                            "[GDISC] = 0,[DISCAMT] = 0,GTAXABLE = " & RD1("GTAXABLE") & ",TAXES = 2,TAXESTR = 'External'," &
                                            "CGSTRT = " & SGSTRT & ",SGSTRT = " & CGST & ",IGSTRT = " & IGSTRT & ",CESSRT = " & CESSRT & "," &
                                            "CGST = " & AMTST & ",SGST = " & SGST & ",IGST = " & IGST & ",CESS = " & CESS & ",RATEWOTAX = " & RD1("RATE") & ",GROSSWOTAX = " & RD1("GTAXABLE") & "," &
                                            "AMTWITHTAX = " & RD1("GTAXABLE") + IGST + SGST + AMTST + CESS & ",ROPT = 'R'" &
                                            " WHERE [SRNO] = " & GDetTabID, True, True, "")
                                    Dim DesNo As String = ToolModule.SetDateInShowFormat(RD("DATE").ToString)
                                    ' BALNO keeps the challan number. desno keeps characters 1–6
                                    ' and 9–10 of the displayed date, so a
                                    ' day/month/four-digit-year string loses the century digits.
                                    DBQuery(structY.Con, "UPDATE GGOODDET SET BALNO = '" & RD("CHNO").ToString.Replace("'", "''") & "',desno = '" & Mid(DesNo, 1, 6) & Mid(DesNo, 9, 2) & "' WHERE [SRNO] = " & GDetTabID, False, True, "")
                                    If OptionFlag = OPTPURCHASE Then DBQuery(structY.Con, "UPDATE GGOODDET SET ITCVAL = 1,BQTY=" & RD1("BQTY") & " WHERE SRNO=" & GDetTabID, False, True, "")
                                    If (GstTool.GSetupArr(GstTool.GDCSTOCK) <> "Y" And OptionFlag = OPTSALES) Or (GstTool.GSetupArr(GstTool.GDCSTOCKIN) <> "Y" And OptionFlag = OPTPURCHASE) Then GstTool.UpDtGGOODMast(RD1("Goods"), RD1("qty"), ADDITION, GType, Nothing)
                                Catch
                                    Throw
                                End Try
                            End While
                            DisposeCmd(Cmd1, RD1, Nothing)
                        End If
                    End If
                    ' The challan reader is closed before the challan itself is updated.
                    DisposeCmd(Cmd, RD, Nothing)
                    ' The challan records the bill number and points SLINK at the bill header,
                    ' which links it to this bill.
                    DBQuery(structY.Con, "UPDATE GDELCHAL SET [BILL] = '" & TxtBILL.Text.Trim.Replace("'", "''") & "',SLINK = " & PSTabID & " WHERE [SRNO] = " & DTabid, True, True, "")
                End If
            Next
        Catch
            ' Only readers and commands that were actually created are closed, and the error text
            ' is shown. Statements that had already run are not rolled back here.
            If RD1 IsNot Nothing Then RD1.Close()
            If Cmd1 IsNot Nothing Then Cmd1.Dispose()
            If RD IsNot Nothing Then RD.Close()
            If Cmd IsNot Nothing Then Cmd.Dispose()
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' Runs after both success and failure: the goods grid is reloaded from the saved rows, the
        ' challan controls are disabled, the bill total is recalculated and the challan panel is
        ' closed.
        FillGoodsGrid()
        'DISABLECONTROL
        DisableDelChallan(False)
        BtnDCDet.Visible = False
        CalcTotBillAmt()
        'CLOSING
        Call BtnDCDetBack_Click(sender, e)


    End Sub
    '<------------ SAVING BUTTON ENDS HERE (BtnDSelect_Click)  ------------>
End Class
End Namespace
