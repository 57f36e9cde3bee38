' Rebuilds the stock tallies in Gsubgoods from scratch by zeroing every counter and then replaying
' each Ggooddet row in SRNO order. For each row it clamps some dates, syncs RATEWOTAX, deletes
' rows whose parent document no longer exists, and adds the quantity to the counter column chosen
' by FLAG, or spreads it through a conversion factor or formula. It can also consume batch
' balances and rebalance lot details. One outer reader on structY.Cmd/structY.Dr stays open for
' the whole pass while nested GetValue, DBQuery and extra readers run on the same structY.Con.
' Errors are shown with MsgBox rather than thrown.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class DataRectify
    Inherits Form

    ''' <summary>
    ''' Has no declared return type, so it returns Object. The single Return at the end yields True
    ''' whether or not an error was caught, so the return value does not signal failure.
    ''' </summary>
    Public Function GGoodsRectify()
        Try
            ' CurBal and sqlQ are shared across loop iterations and reset at the start of each
            ' row's tally. cmdH/drH hold the goods-master reader for the current row.
            Dim CurBal As Double = 0, sqlQ As String = "", cmdH As OleDbCommand, drH As OleDbDataReader
            LblOpt.Text = "Goods - Stock balance" : LblOpt.Refresh() : ProgressBar1.Value = 0 : ProgressBar1.Step = 1
            ' The maximum is taken from the row count before any rows are deleted. Going past it
            ' raises an error that the empty Catch around the increment swallows.
            ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(*) FROM Ggooddet"))
            ' Every counter must start at zero, because each booked row adds its quantity to the
            ' value already stored. Skipping these resets would double-count on a second run.
            DBQuery(structY.Con, "UPDATE Gsubgoods SET OpBal = 0,Purchase = 0,Sale = 0,PRet = 0,SRet = 0,CURBALQTY = 0,CUROPVAL = 0,CURBALVAL = 0,CURSAVAL = 0", True)
            DBQuery(structY.Con, "UPDATE Gsubgoods SET JWIN = 0,JWOUT = 0")
            DBQuery(structY.Con, "UPDATE Gsubgoods SET CHIN = 0,CHOUT = 0,PROD = 0,CONS = 0")
            DBQuery(structY.Con, "UPDATE Gsubgoods SET OTIN = 0,OTOUT = 0")
            ' Lot details start from "nothing cleared, full balance". The non-sale branch of the
            ' lot section later sets QCLR/QBAL again from child sums.
            DBQuery(structY.Con, "UPDATE GQTYDET SET QCLR = 0,QBAL = QVAL")
            DBQuery(structY.Con, "UPDATE Gsubgoods SET GQ1OP = 0,GQ2OP = 0,GQ3OP = 0,GQ4OP = 0,GQ5OP = 0,GQ6OP = 0,GQ7OP = 0,GQ8OP = 0,GQ9OP = 0,GQ10OP = 0, GQ1P = 0,GQ2P = 0,GQ3P = 0,GQ4P = 0,GQ5P = 0,GQ6P = 0,GQ7P = 0,GQ8P = 0,GQ9P = 0,GQ10P = 0, GQ1S = 0,GQ2S = 0,GQ3S = 0,GQ4S = 0,GQ5S = 0,GQ6S = 0,GQ7S = 0,GQ8S = 0,GQ9S = 0,GQ10S = 0, GQ1PD = 0,GQ2PD = 0,GQ3PD = 0,GQ4PD = 0,GQ5PD = 0,GQ6PD = 0,GQ7PD = 0,GQ8PD = 0,GQ9PD = 0,GQ10PD = 0, GQ1CN = 0,GQ2CN = 0,GQ3CN = 0,GQ4CN = 0,GQ5CN = 0,GQ6CN = 0,GQ7CN = 0,GQ8CN = 0,GQ9CN = 0,GQ10CN = 0, GQ1PR = 0,GQ2PR = 0,GQ3PR = 0,GQ4PR = 0,GQ5PR = 0,GQ6PR = 0,GQ7PR = 0,GQ8PR = 0,GQ9PR = 0,GQ10PR = 0, GQ1SR = 0,GQ2SR = 0,GQ3SR = 0,GQ4SR = 0,GQ5SR = 0,GQ6SR = 0,GQ7SR = 0,GQ8SR = 0,GQ9SR = 0,GQ10SR = 0")
            DBQuery(structY.Con, "UPDATE Gsubgoods SET GQ1CL = 0,GQ2CL = 0,GQ3CL = 0,GQ4CL = 0,GQ5CL = 0,GQ6CL = 0,GQ7CL = 0,GQ8CL = 0,GQ9CL = 0,GQ10CL = 0")

            Try
                ' The batch pass runs only when the GMEDBATCH setting is "Y".
                If GSetupArr(GMEDBATCH) = "Y" Then
                    ' Outgoing rows whose BATCHID points to an SRNO that no longer exists get
                    ' BATCHID 0, so the BQTY subtraction later has no row to hit.
                    structY.Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE (FLAG=" & BILL_OUT & " OR FLAG=" & CHALL_OUT & " OR FLAG=" & PROD_OUT & ") AND BATCHID>0 ORDER BY SRNO", structY.Con)
                    structY.Dr = structY.Cmd.ExecuteReader
                    Do While structY.Dr.Read
                        If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GGOODDET WHERE SRNO=" & structY.Dr("BATCHID"))) = 0 Then
                            DBQuery(structY.Con, "UPDATE GGOODDET SET BATCHID = 0 WHERE SRNO=" & structY.Dr("SRNO"))
                        End If
                    Loop : DisposeCmd(structY.Cmd, structY.Dr)
                    ' Incoming rows get BQTY back to their full QTY so outgoing rows can subtract
                    ' from it. For example, an incoming QTY of 10 followed by outgoing rows of 3
                    ' and 2 ends with BQTY 5.
                    DBQuery(structY.Con, "UPDATE GGOODDET SET BQTY=QTY WHERE FLAG=" & BILL_IN & " OR FLAG=" & OPEN_IN & " OR FLAG=" & CHALL_IN & " OR FLAG=" & PROD_IN & " OR FLAG=" & OTH_IN)
                End If
            Catch
                MsgBox(Err.Description)
                DisposeCmd(structY.Cmd, structY.Dr)
            End Try
            ' SRNO order fixes the order in which running totals build up. This reader stays open
            ' until the loop ends.
            structY.Cmd = New OleDbCommand("SELECT * FROM Ggooddet ORDER BY SRNO", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            Do While structY.Dr.Read
                ' "Y" means the row is not tallied. It gets that value either from the parent's
                ' CNCLFLG or because the row was just deleted.
                Dim CONCGRef As String = ""
                Try
                    ' Progress updates are wrapped so a value beyond Maximum never stops the
                    ' rebuild.
                    ProgressBar1.Value += 1 : lblcount.Text = ProgressBar1.Value & "/" & ProgressBar1.Maximum
                    ProgressBar1.Update() : lblcount.Update()
                Catch : End Try

                Try
                    ' For PROD_IN/PROD_OUT rows, the header date comes from GCPDET through SLINK.
                    ' An 8-character date that passes the month/year test against CurrYear is
                    ' clamped to CurrYear+1 followed by "0331", for example "20240331" when
                    ' CurrYear is 2023, and written back to GCPDET.
                    If structY.Dr("FLAG") = PROD_IN Or structY.Dr("FLAG") = PROD_OUT Then
                        Dim DCFINDATE As String = GetValue(structY.Con, "SELECT DOCDATE FROM GCPDET WHERE SRNO=" & structY.Dr("SLINK"), True)
                        If DCFINDATE.Trim <> "" Then
                            If DCFINDATE.Length = 8 Then
                                If GetMon(DCFINDATE, True) >= 4 And GetYear(DCFINDATE, True) >= CurrYear + 1 Then
                                    DCFINDATE = CurrYear + 1 & "0331"
                                    DBQuery(structY.Con, "UPDATE GCPDET SET DOCDATE='" & DCFINDATE & "' WHERE SRNO=" & structY.Dr("SLINK"), True)
                                End If
                            End If
                            ' The row's DATE and REFNO are overwritten from GCPDET whenever the
                            ' header date is non-blank, clamped or not. Quotes in DOCNO are
                            ' doubled so the SQL literal stays intact.
                            Dim DCNOCh As String = GetValue(structY.Con, "SELECT DOCNO FROM GCPDET WHERE SRNO=" & structY.Dr("SLINK"), True)
                            DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & DCFINDATE & "',[REFNO] = '" & DCNOCh.Replace("'", "''") & "' WHERE [SRNO] = " & structY.Dr("SRNO"), True)
                        End If
                    ElseIf structY.Dr("FLAG") = OTH_IN Or structY.Dr("FLAG") = OTH_OUT Then
                        ' OTH_IN/OTH_OUT rows have no header, so their own DATE is clamped by the
                        ' same rule. Any failure in this block is silently ignored.
                        Dim STDATE As String = structY.Dr("DATE")
                        If STDATE.Trim <> "" Then
                            If STDATE.Length = 8 Then
                                If GetMon(STDATE, True) >= 4 And GetYear(STDATE, True) >= CurrYear + 1 Then
                                    STDATE = CurrYear + 1 & "0331"
                                    DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & STDATE & "' WHERE [SRNO] = " & structY.Dr("SRNO"), True)
                                End If
                            End If
                        End If
                    End If
                Catch : End Try

                Try
                    ' For BILL_OUT rows with TAXES 2, the stored RATEWOTAX is forced to RATE. Only
                    ' the table changes; the open reader still holds the old values.
                    If structY.Dr("FLAG") = BILL_OUT Then
                        If structY.Dr("TAXES") = 2 Then
                            If structY.Dr("RATEWOTAX") <> structY.Dr("RATE") Then
                                DBQuery(structY.Con, "UPDATE Ggooddet SET RATEWOTAX = " & structY.Dr("RATE") & " WHERE SRNO = " & structY.Dr("SRNO"))
                            End If
                        End If
                    End If
                Catch : End Try

                If structY.Dr("SLINK") > 0 Then
                    If structY.Dr("FLAG") = BILL_IN Or structY.Dr("FLAG") = BILL_OUT Then
                        ' The table name is built as [GPURCH] or [GSALE] from FLAG. A CNCLFLG of
                        ' "Y" skips the row's tally without deleting it.
                        CONCGRef = GetValue(structY.Con, "SELECT CNCLFLG FROM [G" & IIf(structY.Dr("FLAG") = BILL_IN, "PURCH", "SALE") & "] WHERE SRNO = " & structY.Dr("SLINK"), True)
                    End If
                End If
                ' Purchase bills and incoming returns must have a GPURCH parent; otherwise the row
                ' is deleted. OPEN_IN, CHALL_IN, OTH_IN and OTH_OUT rows match no branch and are
                ' kept unchecked.
                If structY.Dr("FLAG") = BILL_IN Or ((structY.Dr("FLAG") = RET_PURC Or structY.Dr("FLAG") = RET_SALE) And structY.Dr("TYPE") = G_IN) Then
                    If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE SRNO = " & structY.Dr("SLINK"), True)) = 0 Then
                        DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE SRNO = " & structY.Dr("SRNO"), True)
                        CONCGRef = "Y"
                    End If
                ElseIf structY.Dr("FLAG") = BILL_OUT Or ((structY.Dr("FLAG") = RET_PURC Or structY.Dr("FLAG") = RET_SALE) And structY.Dr("TYPE") = G_OUT) Then
                    If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE SRNO = " & structY.Dr("SLINK"), True)) = 0 Then
                        DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE SRNO = " & structY.Dr("SRNO"), True)
                        CONCGRef = "Y"
                    End If
                ElseIf structY.Dr("FLAG") = CHALL_OUT Then
                    If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GDELCHAL WHERE SRNO = " & structY.Dr("SLINK"), True)) = 0 Then
                        DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE SRNO = " & structY.Dr("SRNO"), True)
                        CONCGRef = "Y"
                    End If
                ElseIf structY.Dr("FLAG") = JOB_IN Or structY.Dr("FLAG") = JOB_OUT Then
                    If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GJOBWORK WHERE SRNO = " & structY.Dr("SLINK"), True)) = 0 Then
                        DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE SRNO = " & structY.Dr("SRNO"), True)
                        CONCGRef = "Y"
                    End If
                ElseIf structY.Dr("FLAG") = PROD_IN Or structY.Dr("FLAG") = PROD_OUT Then
                    If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GCPDET WHERE SRNO = " & structY.Dr("SLINK"), True)) = 0 Then
                        DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE SRNO = " & structY.Dr("SRNO"), True)
                        CONCGRef = "Y"
                    End If
                End If

                ' Only rows that survived the parent checks and are not flagged reach the goods
                ' master.
                If CONCGRef <> "Y" Then

                    cmdH = New OleDbCommand("SELECT * FROM GSUBGOODS WHERE SRNO = " & structY.Dr("GOODS"), structY.Con)
                    ' The result of Read is ignored; HasRows decides between inserting a missing
                    ' master and tallying.
                    drH = cmdH.ExecuteReader : drH.Read()
                    Try
                    If Not drH.HasRows Then
                        ' TYPE 1, 2 and 3 map to fixed labels, and any other value becomes "Work
                        ' in progress". A row that triggers this insert adds no quantity.
                        Dim GTYPESTR As String = IIf(structY.Dr("TYPE") = 1, "Raw Material", IIf(structY.Dr("TYPE") = 2, "Finished Product", IIf(structY.Dr("TYPE") = 3, "Trading Item", "Work in progress")))
                        DBQuery(structY.Con, "INSERT INTO Gsubgoods (SRNO,GNAME,GCODE,GTYPESTR) VALUES (" & structY.Dr("GOODS") & ",'" & structY.Dr("GNAME").ToString.Replace("'", "''") & "','" & structY.Dr("GCODE").ToString.Replace("'", "''") & "','" & GTYPESTR & "')", True, False, " SRNO = " & structY.Dr("GOODS"))
                    Else
                        ' Stays 0 for a plain tally. It becomes 1 after a conversion, or the
                        ' GFMMAST SRNO when a formula is used. Any non-zero value skips the direct
                        ' tally below.
                        Dim GModelSRNO As Integer = 0
                        Try
                            ' Conversion and formula handling apply only to bills with GQTYFORMULA
                            ' "Y" whose parent GARMFLG is not "Y".
                            If GSetupArr(GQTYFORMULA) = "Y" And (structY.Dr("Flag") = BILL_IN Or structY.Dr("Flag") = BILL_OUT) Then
                                Dim GARMYN As String = GetValue(structY.Con, "SELECT GARMFLG FROM " & IIf(structY.Dr("Flag") = BILL_OUT, "GSALE", "GPURCH") & " WHERE SRNO = " & structY.Dr("SLINK"), True)
                                If GARMYN <> "Y" Then
                                    ' A conversion needs the row's side to match ConvSale ("Y"
                                    ' means BILL_OUT, otherwise BILL_IN), STKFORM 1, and DIFPUUQC
                                    ' "Y" on the goods. That lookup uses structC.Con, not
                                    ' structY.Con.
                                    If structY.Dr("Flag") = IIf(structY.Dr("ConvSale") = "Y", BILL_OUT, BILL_IN) And structY.Dr("STKFORM") = 1 Then
                                        If GetValue(structC.Con, "SELECT DIFPUUQC FROM GGOODS WHERE SRNO = " & drH("SRNO")) = "Y" Then
                                            ' With QTY 10 and PSQty 4, a ConvSale row books 10/4 =
                                            ' 2.5 (rounded to 3 decimals) and a purchase-side row
                                            ' books 40. A factor of 0 or less books nothing and
                                            ' leaves GModelSRNO 0.
                                            Dim CONVFact As Double = Val(structY.Dr("PSQty").ToString)
                                            If CONVFact > 0 Then
                                                If structY.Dr("ConvSale") = "Y" Then
                                                    UpDtGGOODMast(drH("SRNO"), Math.Round(structY.Dr("QTY") / CONVFact, 3), ADDITION, structY.Dr("Type"))
                                                Else
                                                    UpDtGGOODMast(drH("SRNO"), structY.Dr("QTY") * CONVFact, ADDITION, structY.Dr("Type"))
                                                End If
                                                GModelSRNO = 1
                                            End If
                                        End If
                                    End If

                                    If GModelSRNO = 0 And structY.Dr("STKFORM") = 2 Then
                                        ' The formula is looked up by entry type, by "S" or "P"
                                        ' from FLAG, and by goods.
                                        GModelSRNO = GetValue(structY.Con, "SELECT SRNO FROM GFMMAST WHERE ENTTYPE = " & GFormula.QTYSTOCK & " AND PSTYPE ='" & IIf(structY.Dr("Flag") = BILL_OUT, "S", "P") & "' AND GOODS = " & drH("SRNO"), False)
                                        If GModelSRNO > 0 Then
                                            Dim gModelQty As Double = GetValue(structY.Con, "SELECT QTY FROM GFMMAST WHERE SRNO = " & GModelSRNO)
                                            ' A base quantity of 0 is treated as 1 so the scaling
                                            ' below never divides by zero.
                                            If gModelQty = 0 Then gModelQty = 1
                                            Dim gIQty As Double = 0, gStkQty As Double = 0

                                            Dim gCmd As OleDbCommand = Nothing
                                            gCmd = New OleDbCommand("SELECT * FROM GFMDET WHERE FMLINK = " & GModelSRNO, structY.Con)
                                            Dim gDr As OleDbDataReader = gCmd.ExecuteReader()
                                            Try

                                            Do While gDr.Read
                                                ' Each component gets its share of the row quantity.
                                                ' For example, component QTY 2 with base 5 and row
                                                ' QTY 12 gives 4.8, rounded to 2 decimals. The row's
                                                ' own goods is then not tallied.
                                                gIQty = Math.Round((gDr("QTY") * structY.Dr("QTY")) / gModelQty, 2)
                                                UpDtGGOODMast(gDr("GOODS"), gIQty, ADDITION, structY.Dr("Type"))
                                            Loop
                                            Finally
                                            ' Closing in Finally frees the connection for the next
                                            ' commands even if a component update throws.
                                            gDr.Close()
                                            gCmd.Dispose()
                                            End Try
                                        End If
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                            ' The error is reported, and the row continues with whatever
                            ' GModelSRNO had reached.
                            MsgBox(Err.Description)
                        End Try
                        Try
                            If GSetupArr(GMEDBATCH) = "Y" Then
                                ' Outgoing rows consume their batch's BQTY. This relies on the
                                ' BQTY reset and the BATCHID cleanup done before the loop.
                                If structY.Dr("Flag") = BILL_OUT Or structY.Dr("Flag") = CHALL_OUT Or structY.Dr("Flag") = PROD_OUT Or structY.Dr("Flag") = OTH_OUT Then
                                    If structY.Dr("BATCHID") > 0 Then
                                        DBQuery(structY.Con, "UPDATE GGOODDET SET BQTY=BQTY-" & structY.Dr("QTY") & " WHERE SRNO=" & structY.Dr("BATCHID"), False)
                                    End If
                                End If
                            End If
                        Catch : End Try

                        If GModelSRNO = 0 Then
                            CurBal = 0 : sqlQ = ""

                            ' The Select picks the counter column from FLAG and adds the row Qty
                            ' to the master's current value. Two purchase rows of 10 and 5 leave
                            ' Purchase at 10, then 15. An unmatched FLAG leaves sqlQ empty, and
                            ' nothing is booked.
                            Select Case structY.Dr("Flag")
                                Case BILL_IN
                                    Dim GETTRADETYPE As Integer = GetValue(structY.Con, "SELECT TRADETYPE FROM GPURCH WHERE SRNO = " & structY.Dr("SLINK"), False)
                                    If GETTRADETYPE = T_JOBEXPENSE Then
                                        ' Purchase bills whose TRADETYPE is T_JOBEXPENSE count as
                                        ' job-work in rather than purchase.
                                        CurBal = drH("JWIN") + structY.Dr("Qty") : sqlQ = "JWIN"
                                    Else
                                        ' In this single-line If, both assignments depend on the
                                        ' condition. With GDCSTOCKIN "Y", purchase bills book
                                        ' nothing while CHALL_IN rows book CHIN; otherwise the
                                        ' reverse holds.
                                        If GSetupArr(GDCSTOCKIN) <> "Y" Then CurBal = drH("Purchase") + structY.Dr("Qty") : sqlQ = "Purchase"
                                    End If
                                Case BILL_OUT
                                    Dim GETTRADETYPE As Integer = GetValue(structY.Con, "SELECT TRADETYPE FROM GSALE WHERE SRNO = " & structY.Dr("SLINK"), False)
                                    If GETTRADETYPE = T_JOBEXPENSE Then
                                        CurBal = drH("JWOUT") + structY.Dr("Qty") : sqlQ = "JWOUT"
                                    Else
                                        CurBal = drH("Sale") + structY.Dr("Qty") : sqlQ = "Sale"
                                    End If
                                Case OPEN_IN
                                    CurBal = drH("OpBal") + structY.Dr("Qty") : sqlQ = "OpBal"
                                Case RET_SALE
                                    CurBal = drH("Sret") + structY.Dr("Qty") : sqlQ = "Sret"
                                Case RET_PURC
                                    CurBal = drH("PRet") + structY.Dr("Qty") : sqlQ = "PRet"
                                Case JOB_IN
                                    CurBal = drH("JWIN") + structY.Dr("Qty") : sqlQ = "JWIN"
                                Case JOB_OUT
                                    CurBal = drH("JWOUT") + structY.Dr("Qty") : sqlQ = "JWOUT"
                                Case CHALL_IN
                                    If GSetupArr(GDCSTOCKIN) = "Y" Then CurBal = drH("CHIN") + structY.Dr("Qty") : sqlQ = "CHIN"
                                Case CHALL_OUT
                                    CurBal = drH("CHOUT") + structY.Dr("Qty") : sqlQ = "CHOUT"
                                Case PROD_IN
                                    CurBal = drH("PROD") + structY.Dr("Qty") : sqlQ = "PROD"
                                Case PROD_OUT
                                    CurBal = drH("CONS") + structY.Dr("Qty") : sqlQ = "CONS"
                                Case OTH_IN
                                    CurBal = drH("OTIN") + structY.Dr("Qty") : sqlQ = "OTIN"
                                Case OTH_OUT
                                    CurBal = drH("OTOUT") + structY.Dr("Qty") : sqlQ = "OTOUT"
                            End Select

                            If sqlQ.Trim <> "" Then
                                Try
                                    ' Free quantity goes to the same counter. For example,
                                    ' existing 5 plus Qty 10 plus FREEQTY 2 stores 17. A missing
                                    ' or null FREEQTY is ignored.
                                    If structY.Dr("FREEQTY") > 0 Then CurBal += structY.Dr("FREEQTY")
                                Catch : End Try

                                ' sqlQ only ever holds a column name set in the Select above, so
                                ' the built statement names a fixed column.
                                DBQuery(structY.Con, "UPDATE Gsubgoods SET " & sqlQ & " = " & CurBal & " WHERE SRNO = " & drH("SRNO"), True)
                                Try
                                    If GSetupArr(GGARMYN) = "Y" Then
                                        ' The ten size quantities are posted with a suffix code.
                                        ' Returns use "SR" for RET_SALE and "PR" otherwise,
                                        ' subtracting when TYPE is G_OUT and adding when G_IN.
                                        Dim GarmentQ() As Double = {structY.Dr("GQ1"), structY.Dr("GQ2"), structY.Dr("GQ3"), structY.Dr("GQ4"), structY.Dr("GQ5"), structY.Dr("GQ6"), structY.Dr("GQ7"), structY.Dr("GQ8"), structY.Dr("GQ9"), structY.Dr("GQ10")}
                                        If (structY.Dr("FLAG") = RET_PURC Or structY.Dr("FLAG") = RET_SALE) And structY.Dr("TYPE") = G_OUT Then
                                            UpDtGGOODMastGarment(structY.Dr("Goods"), GarmentQ, SUBTRACT, IIf(structY.Dr("Flag") = RET_SALE, "SR", "PR"))
                                        ElseIf (structY.Dr("FLAG") = RET_PURC Or structY.Dr("FLAG") = RET_SALE) And structY.Dr("TYPE") = G_IN Then
                                            UpDtGGOODMastGarment(structY.Dr("Goods"), GarmentQ, ADDITION, IIf(structY.Dr("Flag") = RET_SALE, "SR", "PR"))
                                        Else
                                            ' The nested IIf maps OPEN_IN, BILL_IN, BILL_OUT,
                                            ' PROD_IN, PROD_OUT and OTH_OUT to their codes. Every
                                            ' other flag, including JOB_IN, JOB_OUT, CHALL_IN,
                                            ' CHALL_OUT and OTH_IN, falls through to "OI".
                                            UpDtGGOODMastGarment(structY.Dr("Goods"), GarmentQ, ADDITION, IIf(structY.Dr("Flag") = OPEN_IN, "OP", IIf(structY.Dr("Flag") = BILL_IN, "P", IIf(structY.Dr("Flag") = BILL_OUT, "S", IIf(structY.Dr("Flag") = PROD_IN, "PD", IIf(structY.Dr("Flag") = PROD_OUT, "CN", IIf(structY.Dr("Flag") = OTH_OUT, "OO", "OI")))))))
                                        End If
                                    End If
                                Catch : End Try
                                ' Runs once per booked row, after the counter update, so it works
                                ' from the new total.
                                UpdtGSubGoodsBalVal(drH("SRNO"))
                            End If

                            Try
                                ' The lot section runs for every row that reached the direct-tally
                                ' branch, even when sqlQ stayed empty.
                                If GSetupArr(GQTYLOTDET) = "Y" Then
                                    Dim CostValue As Double = 0
                                    Dim CmdQTYDET As New OleDbCommand
                                    Dim DrQTYDET As OleDbDataReader
                                    If structY.Dr("Flag") = BILL_OUT Then
                                        ' For a sale row, its lot entries with PLINK 0 are
                                        ' removed. Entries with PLINK above 0 are kept only if
                                        ' their parent lot still exists.
                                        If GetValue(structY.Con, "SELECT SRNO FROM GQTYDET WHERE SGSRNO = " & structY.Dr("SRNO") & " AND PLINK=0", True) > 0 Then
                                            DBQuery(structY.Con, "DELETE FROM GQTYDET WHERE SGSRNO = " & structY.Dr("SRNO") & " AND PLINK=0", True)
                                        End If
                                        CmdQTYDET = New OleDbCommand("SELECT * FROM GQTYDET WHERE SGSRNO = " & structY.Dr("SRNO") & " AND PLINK >0", structY.Con)
                                        DrQTYDET = CmdQTYDET.ExecuteReader
                                        Do While DrQTYDET.Read
                                            Try
                                                If GetValue(structY.Con, "SELECT SRNO FROM GQTYDET WHERE SRNO = " & DrQTYDET("PLINK"), True) = 0 Then
                                                    DBQuery(structY.Con, "DELETE FROM GQTYDET WHERE SRNO = " & DrQTYDET("SRNO"), True)
                                                Else
                                                    ' A surviving entry gets its invoice number, date,
                                                    ' party and goods names refreshed from the current
                                                    ' row, with quotes doubled.
                                                    DBQuery(structY.Con, "UPDATE GQTYDET SET INVNO = '" & structY.Dr("REFNO").ToString.Trim.Replace("'", "''") & "',INVDATE='" & structY.Dr("DATE").ToString.Trim & "',PARTY=" & structY.Dr("PARTY") & ",PARTYNM='" & structY.Dr("PARTYNM").ToString.Trim.Replace("'", "''") & "',GOODS=" & structY.Dr("GOODS") & ",GOODSNM='" & structY.Dr("GNAME").ToString.Trim.Replace("'", "''") & "' WHERE SRNO = " & DrQTYDET("srno"), False)
                                                End If
                                            Catch ex As Exception
                                                MsgBox(Err.Description)
                                            End Try
                                        Loop
                                        ' The inner reader must be disposed before the outer loop
                                        ' moves on, because all of these readers share
                                        ' structY.Con.
                                        DisposeCmd(CmdQTYDET, DrQTYDET)

                                    Else
                                        ' For other rows, each top-level lot (SGSRNO 0) they own
                                        ' is rebalanced from its children.
                                        CmdQTYDET = New OleDbCommand("SELECT * FROM GQTYDET WHERE GSRNO = " & structY.Dr("SRNO") & " AND SGSRNO = 0", structY.Con)
                                        DrQTYDET = CmdQTYDET.ExecuteReader
                                        Do While DrQTYDET.Read
                                            Try
                                                ' For example, a lot with QVAL 100 and children of
                                                ' 30 and 20 ends with QCLR 50 and QBAL 50, and each
                                                ' child is marked fully cleared.
                                                CostValue = Val(GetValue(structY.Con, "SELECT SUM(QVAL) FROM GQTYDET WHERE PLINK = " & DrQTYDET("srno")))
                                                DBQuery(structY.Con, "UPDATE GQTYDET SET QCLR = QVAL,QBAL = 0 WHERE PLINK=" & DrQTYDET("srno"), True)
                                                DBQuery(structY.Con, "UPDATE GQTYDET SET QCLR = " & CostValue & ",QBAL = " & DrQTYDET("QVAL") - CostValue & " WHERE SRNO = " & DrQTYDET("srno"), False)
                                                DBQuery(structY.Con, "UPDATE GQTYDET SET INVNO = '" & structY.Dr("REFNO").ToString.Trim.Replace("'", "''") & "',INVDATE='" & structY.Dr("DATE").ToString.Trim & "',PARTY=" & structY.Dr("PARTY") & ",PARTYNM='" & structY.Dr("PARTYNM").ToString.Trim.Replace("'", "''") & "',GOODS=" & structY.Dr("GOODS") & ",GOODSNM='" & structY.Dr("GNAME").ToString.Trim.Replace("'", "''") & "' WHERE SRNO = " & DrQTYDET("srno"), False)
                                            Catch ex As Exception
                                                MsgBox(Err.Description)
                                            End Try
                                        Loop
                                        DisposeCmd(CmdQTYDET, DrQTYDET)

                                    End If
                                End If
                            Catch ex As Exception
                                MsgBox(Err.Description)
                            End Try
                        End If
                    End If
                    Finally
                    ' Runs for both the insert path and the tally path, so each row's master
                    ' reader is released.
                    DisposeCmd(cmdH, drH)
                    End Try

                End If
            Loop : DisposeCmd(structY.Cmd, structY.Dr)
        Catch ex As Exception
            ' An error here ends the loop early. Gsubgoods then holds only the totals replayed so
            ' far on top of the zeroed counters.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            DisposeCmd(structY.Cmd, structY.Dr)
        End Try
        ' Reached after both success and a caught error.
        Return True
    End Function
End Class
End Namespace
