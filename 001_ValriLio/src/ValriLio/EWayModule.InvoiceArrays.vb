' Builds lists of object arrays for e-way bill work from an OLE DB database. Two detail builders
' read invoice line rows sorted by product and GST rate. They merge consecutive rows that share
' rate, code and name into one summary array holding summed taxable, tax, total and quantity
' values. GetEWPARTBArr turns pending transport rows into Part B arrays for each bill returned by
' GetEWBillArr. GetEWB2PSInvoiceArr collects bill arrays for sales or purchase invoice masters.
' Errors are shown in a message box, and each function returns whatever it had collected up to
' that point.
Namespace ValriLio
Partial Module EWayModule
    ' E-way Bill Input Columns
    ' End of E-way Bill Input Columns


    ' paraId=1 Get Selected EWay Invoices Data for Bill Generation
    Public Function InvoiceDataFillArr(ByVal TableName As String, ByVal InvId As Integer) As ArrayList
        ' Returns one array per run of consecutive rows with the same GSTRATE, PRODCODE and
        ' PRODNAME. A group is written out when the key changes, and the last group is written
        ' after the loop. PRODUNIT is sorted on but is not part of the key, so rows that differ
        ' only by unit are merged and keep the first row's unit.
        Dim ArrDet As New ArrayList
        Dim RateId As Integer = 0
        Dim ArrCnt As Integer = 0
        Dim Cmd As OleDb.OleDbCommand = Nothing
        Dim Dr As OleDb.OleDbDataReader = Nothing

        Dim strSql As String
        Try
            strSql = ""
            ' The ORDER BY puts equal keys next to each other, which the key-change grouping below
            ' depends on; without it the same product could appear in several arrays.
            strSql = "Select * From " & TableName & " Where INVOICEID=" & InvId & " ORDER BY PRODCODE,PRODNAME,PRODUNIT,GSTRATE"
            Cmd = New OleDb.OleDbCommand(strSql, structY.Con)
            Dr = Cmd.ExecuteReader

            ' Rate = -1 together with empty code and name means "no group yet". The first row
            ' therefore always counts as a key change, and the inner check stops an empty array
            ' from being written.
            Dim Rate As Double = -1
            Dim Assval As Double = 0
            Dim Irate, Crate, Srate, Cerate As Double
            Dim IAsaes, CAmt, SAmt, CeAmt As Double
            Dim PartName As String = ""
            Dim PartCode As String = ""
            Dim PartDesc As String = ""
            Dim PartUnit As String = ""
            Dim PartId As Integer = 0
            Dim TMVAL As Double = 0
            Dim QTY As Double = 0
            Dim CHK As Boolean = False

            While Dr.Read
                ' Example: rows (P1, A, 18), (P1, A, 18), (P1, A, 12) give two arrays. The first
                ' sums the two 18 rows, and the 12 row starts a new group.
                If Rate <> Dr("GSTRATE") Or PartCode <> Dr("PRODCODE").ToString.Trim Or PartName <> Dr("PRODNAME").ToString.Trim Then

                    If Rate <> -1 Or PartCode <> "" Or PartName <> "" Then
                        ' Only slots 0, 2 to 12 and 19 to 23 are filled. Slot 1 and slots 13 to 18
                        ' stay Nothing.
                        Dim arrayListDet(EWB_NETVAL - 1) As Object

                        ArrDet.Add(arrayListDet)
                        ArrCnt = ArrDet.Count - 1
                        ' Slot layout: 0 id, 2 code, 3 name, 4 unit, 5 qty, 6 total, 7 GST rate, 8
                        ' taxable, 9 to 12 tax amounts, 19 to 22 tax rates, 23 description. The
                        ' second builder below uses the same layout.
                        ArrDet(ArrCnt)(7) = Rate

                        ArrDet(ArrCnt)(8) = Assval
                        ArrDet(ArrCnt)(9) = IAsaes
                        ArrDet(ArrCnt)(10) = CAmt
                        ArrDet(ArrCnt)(11) = SAmt
                        ArrDet(ArrCnt)(12) = CeAmt

                        ArrDet(ArrCnt)(0) = PartId
                        ArrDet(ArrCnt)(2) = PartCode
                        ArrDet(ArrCnt)(3) = PartName

                        ArrDet(ArrCnt)(4) = PartUnit

                        ArrDet(ArrCnt)(5) = QTY ' Qty
                        ArrDet(ArrCnt)(6) = TMVAL ' Total Value

                        ArrDet(ArrCnt)(19) = Irate
                        ArrDet(ArrCnt)(20) = Crate
                        ArrDet(ArrCnt)(21) = Srate
                        ArrDet(ArrCnt)(22) = Cerate

                        ArrDet(ArrCnt)(23) = PartDesc
                    End If

                    ' Resets the sums and takes the group's id, names, unit and rates from its
                    ' first row only. If a conversion fails, the empty Catch leaves the remaining
                    ' fields as they were reset or as the previous group set them.
                    Try
                        Assval = 0

                        IAsaes = 0    ''TAXABLEAMOUNT
                        CAmt = 0          ''CGST
                        SAmt = 0          ''SGST 
                        CeAmt = 0          ''Ugst
                        TMVAL = 0
                        QTY = 0
                        Irate = 0 : Crate = 0 : Srate = 0 : Cerate = 0
                        Rate = Dr("GSTRATE")
                        PartId = Dr("TABID")
                        PartCode = Dr("PRODCODE").ToString.Trim
                        PartName = Dr("PRODNAME").ToString.Trim
                        PartDesc = Dr("PRODDESC").ToString.Trim

                        PartUnit = Dr("PRODUNIT").ToString.Trim

                        Irate = Dr("IRATE")
                        Crate = Dr("CRATE")
                        Srate = Dr("SRATE")
                        Cerate = Dr("CERATE")

                    Catch ex As Exception

                    End Try
                End If

                ' Adds every row to the sums, including the first row of a new group, because the
                ' reset above runs before this point.
                Assval = Assval + Dr("NETVAL")

                IAsaes = IAsaes + Dr("IAMT")
                CAmt = CAmt + Dr("CAMT")
                SAmt = SAmt + Dr("SAMT")
                CeAmt = CeAmt + Dr("CEAMT")
                ' Example: NETVAL 1000, IAMT 180 and the other tax amounts 0 add 1180 to the group
                ' total.
                TMVAL = TMVAL + (Dr("NETVAL") + Dr("IAMT") + Dr("CAMT") + Dr("SAMT") + Dr("CEAMT"))
                QTY = QTY + Dr("PRODQTY")
            End While
            ' Writes out the last group. If the reader returned no rows, Rate is still -1 and the
            ' strings are empty, so an empty list is returned.
            If Rate <> -1 Or PartCode <> "" Or PartName <> "" Then
                Dim arrayListDet(EWB_NETVAL - 1) As Object

                ArrDet.Add(arrayListDet)
                ArrCnt = ArrDet.Count - 1
                ArrDet(ArrCnt)(7) = Rate

                ArrDet(ArrCnt)(8) = Assval
                ArrDet(ArrCnt)(9) = IAsaes
                ArrDet(ArrCnt)(10) = CAmt
                ArrDet(ArrCnt)(11) = SAmt
                ArrDet(ArrCnt)(12) = CeAmt

                ArrDet(ArrCnt)(0) = PartId
                ArrDet(ArrCnt)(2) = PartCode
                ArrDet(ArrCnt)(3) = PartName

                ArrDet(ArrCnt)(4) = PartUnit

                ArrDet(ArrCnt)(5) = QTY ' Qty
                ArrDet(ArrCnt)(6) = TMVAL ' Total Value

                ArrDet(ArrCnt)(19) = Irate
                ArrDet(ArrCnt)(20) = Crate
                ArrDet(ArrCnt)(21) = Srate
                ArrDet(ArrCnt)(22) = Cerate

                ArrDet(ArrCnt)(23) = PartDesc
            End If
            '------------------------------------------------------
        Catch
            ' Groups finished before the error stay in ArrDet and are still returned.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        ' Runs after the Try on every path, including when Cmd or Dr is still Nothing because the
        ' command failed early.
        DisposeCmd(Cmd, Dr)
        Return ArrDet
    End Function

    ' paraId=9 Get EWAY Bill Part B Arr (Multiple Modes)
    Public Function GetEWPARTBArr(Optional ByVal TabId As Integer = -1, Optional ByVal IsCheckFlag As Boolean = False) As ArrayList
        ' For each bill from GetEWBillArr (filtered by TabId and IsCheckFlag), reads that
        ' invoice's EWBPARTB rows that have LSTCHNG=1 and a status other than 'Generated', in
        ' TABID order. It adds one transport array per row.
        GetEWPARTBArr = New ArrayList
        Dim EWBTable As String = ""
        Dim DTable As String = ""
        Dim strSql As String = ""
        Try
            ' EWay Bill Part B
            EWBTable = "EWBPARTB"

            Dim cmd1 As OleDb.OleDbCommand
            Dim dr1 As OleDb.OleDbDataReader

            Dim EWBArr As ArrayList = GetEWBillArr(TabId, IsCheckFlag, True, 0)

            For i = 0 To EWBArr.Count - 1

                Try
                    ' Bills whose slot 3 is blank produce no Part B entries.
                    If EWBArr(i)(3).ToString.Trim = "" Then Continue For
                    ' Counts all Part B rows for the invoice, whatever their status. The count
                    ' decides the reason below.
                    Dim EWBINVCNT As Integer = GetValue(structY.Con, "SELECT COUNT(*) FROM " & EWBTable & " WHERE INVOICEID=" & EWBArr(i)(0), True)

                    cmd1 = New OleDb.OleDbCommand("Select * From EWBPARTB WHERE LSTCHNG=1 AND INVOICEID=" & EWBArr(i)(0) & " AND STATUS<>'Generated' ORDER BY TABID", structY.Con)
                    dr1 = cmd1.ExecuteReader

                    Dim TransArr() As Object
                    While dr1.Read

                        ' If reading any field of a row fails, the empty Catch drops that row and
                        ' reading goes on with the next one.
                        Try

                            ' ReDim creates a new array for each row, so every entry added to the
                            ' list is a separate array and not one array overwritten.
                            ReDim TransArr(EWINDEX)

                            TransArr(0) = EWBArr(i)(0)
                            TransArr(3) = EWBArr(i)(3)
                            TransArr(EWB_EBILLDATE) = EWBArr(i)(EWB_EBILLDATE)
                            TransArr(EWB_TRANSTYPEID) = dr1("TRANSTYPEID")
                            TransArr(EWB_TRANSTYPE) = dr1("TRANSTYPE")
                            TransArr(EWB_VEHICLENO) = dr1("VEHICLENO")
                            TransArr(EWB_TRANSDOCNO) = dr1("TRANSDOCNO")
                            TransArr(EWB_TRANSDOCDATE) = dr1("TRANSDOCDATESTR")
                            TransArr(11) = dr1("PLACE")
                            TransArr(13) = dr1("STATE")
                            ' When the invoice has exactly one Part B row, the reason is forced to
                            ' id 4, "First Time", and the stored REASONID/REASON are ignored. With
                            ' two or more rows, the stored values are used.
                            If EWBINVCNT = 1 Then
                                TransArr(EWB_REASONID) = 4
                                TransArr(EWB_REASON) = "First Time"
                            Else
                                TransArr(EWB_REASONID) = dr1("REASONID")
                                TransArr(EWB_REASON) = dr1("REASON")
                            End If
                            ' A blank remark takes the reason text chosen above, so the remark
                            ' slot is filled whenever a reason is set.
                            If dr1("REMARK").ToString.Trim = "" Then
                                TransArr(EWB_REMARKS) = TransArr(EWB_REASON)
                            Else
                                TransArr(EWB_REMARKS) = dr1("REMARK")
                            End If
                            TransArr(EWB_VEHICLETYPE) = dr1("VEHICLETYPE")
                            GetEWPARTBArr.Add(TransArr)

                        Catch

                        End Try

                    End While
                    ' Closes the reader for each bill before the next bill opens its own reader on
                    ' the same connection.
                    DisposeCmd(cmd1, dr1)

                Catch
                    ' An error on one bill is shown and the loop moves on to the next bill.
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                End Try
            Next
            ' End of EWay Bill Part B
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Function

    ' paraId=13 Get EWB To PSInvoice Arr
    Public Function GetEWB2PSInvoiceArr(Optional ByVal TabId As Integer = -1, Optional ByVal IsSales As Boolean = False) As ArrayList
        ' Chooses the sales or the purchase master table, reads its rows in PGSTIN, INVNO order,
        ' and appends the arrays from GetEWBillArr for each row's EWBTABID into one flat list.
        GetEWB2PSInvoiceArr = New ArrayList
        Dim MastName As String = ""
        Dim DataName As String = ""
        Dim strWh = ""
        Try
            If IsSales Then
                MastName = "SAINVMAST"
                DataName = "SAINVDATA"
            Else
                MastName = "PUINVMAST"
                DataName = "PUINVDATA"
            End If

            If Not TabId = -1 Then
                strWh = " WHERE TABID=" & TabId
            End If

            If EWaySelectJsonFlag = True Then
                ' Joins the filters. TabId 5 with the flag set gives " WHERE TABID=5 AND CHK=1".
                ' TabId -1 with the flag set gives " WHERE CHK=1". With neither, there is no WHERE
                ' clause.
                If Not strWh.IndexOf("WHERE") < 0 Then
                    strWh = strWh & " AND CHK=1"
                Else
                    strWh = " WHERE CHK=1"
                End If
            End If

            Dim Cmd1 As OleDb.OleDbCommand
            Dim Dr1 As OleDb.OleDbDataReader
            Cmd1 = New OleDb.OleDbCommand("Select * From " & MastName & " " & strWh & " ORDER BY PGSTIN,INVNO", structY.Con)
            Dr1 = Cmd1.ExecuteReader
            ' The Finally runs DisposeCmd even when GetEWBillArr throws inside the loop. The outer
            ' Catch then shows the message.
            Try
            While Dr1.Read
                Dim EWINV = GetEWBillArr(Dr1("EWBTABID"), False, False, 0)
                ' AddRange adds each element of EWINV on its own, so the result is flat and not a
                ' list of lists.
                GetEWB2PSInvoiceArr.AddRange(EWINV)
            End While
            Finally
            DisposeCmd(Cmd1, Dr1)
            End Try
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Function

    ' paraId=14 Get EWAY Bill To PSInvoice Arr
    Public Function EWBPSInvoiceDataFillArr(ByVal TableName As String, ByVal InvId As Integer) As ArrayList

        ' Uses the same grouping and slot layout as InvoiceDataFillArr, but over GGOODDET rows
        ' with Flag = Transactions.BILL_OUT and SLINK = InvId, keyed on GSTRATE, GCODE and GNAME.
        ' Here id, names and rates are overwritten on every row, so each group keeps the values of
        ' its last row.
        Dim ArrDet As New ArrayList
        Dim RateId As Integer = 0
        Dim ArrCnt As Integer = 0
        Dim Cmd As OleDb.OleDbCommand = Nothing
        Dim Dr As OleDb.OleDbDataReader = Nothing

        Dim strSql As String
        Try
            strSql = ""
            ' Sorted so that rows with the same GCODE, GNAME and GSTRATE are next to each other
            ' for grouping.
            strSql = "Select * From " & "GGOODDET" & " WHERE Flag = " & Transactions.BILL_OUT & " AND SLINK = " & InvId & " ORDER BY GCODE,GNAME,UNITSTR,GSTRATE"
            Cmd = New OleDb.OleDbCommand(strSql, structY.Con)
            Dr = Cmd.ExecuteReader

            Dim Rate As Double = -1
            Dim Assval As Double = 0
            Dim Irate, Crate, Srate, Cerate As Double
            Dim IAsaes, CAmt, SAmt, CeAmt As Double
            Dim PartName As String = ""
            Dim PartCode As String = ""
            Dim PartDesc As String = ""
            Dim PartUnit As String = ""
            Dim PartId As Integer = 0
            Dim TMVAL As Double = 0
            Dim QTY As Double = 0
            Dim CHK As Boolean = False

            While Dr.Read
                If Rate <> Dr("GSTRATE") Or PartCode <> Dr("GCODE").ToString.Trim Or PartName <> Dr("GNAME").ToString.Trim Then

                    If Rate <> -1 Or PartCode <> "" Or PartName <> "" Then
                        Dim arrayListDet(EWB_NETVAL - 1) As Object

                        ArrDet.Add(arrayListDet)
                        ArrCnt = ArrDet.Count - 1
                        ArrDet(ArrCnt)(7) = Rate

                        ArrDet(ArrCnt)(8) = Assval
                        ArrDet(ArrCnt)(9) = IAsaes
                        ArrDet(ArrCnt)(10) = CAmt
                        ArrDet(ArrCnt)(11) = SAmt
                        ArrDet(ArrCnt)(12) = CeAmt

                        ArrDet(ArrCnt)(0) = PartId
                        ArrDet(ArrCnt)(2) = PartCode
                        ArrDet(ArrCnt)(3) = PartName

                        ArrDet(ArrCnt)(4) = PartUnit

                        ArrDet(ArrCnt)(5) = QTY ' Qty
                        ArrDet(ArrCnt)(6) = TMVAL ' Total Value

                        ArrDet(ArrCnt)(19) = Irate
                        ArrDet(ArrCnt)(20) = Crate
                        ArrDet(ArrCnt)(21) = Srate
                        ArrDet(ArrCnt)(22) = Cerate

                        ArrDet(ArrCnt)(23) = PartDesc
                    End If

                    Try
                        Assval = 0

                        IAsaes = 0    ''TAXABLEAMOUNT
                        CAmt = 0          ''CGST
                        SAmt = 0          ''SGST 
                        CeAmt = 0          ''Ugst
                        TMVAL = 0
                        QTY = 0
                        ' Clearing PartUnit makes the unit lookup below run again for the new
                        ' group.
                        PartUnit = ""
                    Catch ex As Exception

                    End Try
                End If
                ' Set on every row, not only on a key change. PartDesc is filled from GNAME, so
                ' slots 3 and 23 hold the same text.
                Rate = Dr("GSTRATE")

                PartId = Dr("SRNO")
                PartCode = Dr("GCODE").ToString.Trim
                PartName = Dr("GNAME").ToString.Trim
                PartDesc = Dr("GNAME").ToString.Trim

                ' Looks up the unit from GGOODS through structC for the row's GOODS value. If the
                ' lookup throws, the row's UNITSTR is used instead. The lookup is tried only while
                ' PartUnit is empty.
                If PartUnit = "" Then
                    Try
                        PartUnit = GetValue(structC.Con, "SELECT [GUQCSTR] FROM GGOODS WHERE SRNO = " & Dr("GOODS"), True)
                    Catch
                        PartUnit = Dr("UNITSTR").ToString.Trim
                    End Try
                End If

                Irate = Dr("IGSTRT")
                Crate = Dr("CGSTRT")
                Srate = Dr("SGSTRT")
                Cerate = Dr("CESSRT")

                Assval = Assval + Dr("GTAXABLE")

                IAsaes = IAsaes + Dr("IGST")
                CAmt = CAmt + Dr("CGST")
                SAmt = SAmt + Dr("SGST")
                CeAmt = CeAmt + Dr("CESS")
                ' Example: GTAXABLE 500, CGST 45, SGST 45 and the others 0 add 590 to the group
                ' total.
                TMVAL = TMVAL + (Dr("GTAXABLE") + Dr("IGST") + Dr("CGST") + Dr("SGST") + Dr("CESS"))
                QTY = QTY + Dr("QTY")
            End While

            ' Writes out the last group. If no rows matched, the list comes back empty.
            If Rate <> -1 Or PartCode <> "" Or PartName <> "" Then
                Dim arrayListDet(EWB_NETVAL - 1) As Object

                ArrDet.Add(arrayListDet)
                ArrCnt = ArrDet.Count - 1
                ArrDet(ArrCnt)(7) = Rate

                ArrDet(ArrCnt)(8) = Assval
                ArrDet(ArrCnt)(9) = IAsaes
                ArrDet(ArrCnt)(10) = CAmt
                ArrDet(ArrCnt)(11) = SAmt
                ArrDet(ArrCnt)(12) = CeAmt

                ArrDet(ArrCnt)(0) = PartId
                ArrDet(ArrCnt)(2) = PartCode
                ArrDet(ArrCnt)(3) = PartName

                ArrDet(ArrCnt)(4) = PartUnit

                ArrDet(ArrCnt)(5) = QTY ' Qty
                ArrDet(ArrCnt)(6) = TMVAL ' Total Value

                ArrDet(ArrCnt)(19) = Irate
                ArrDet(ArrCnt)(20) = Crate
                ArrDet(ArrCnt)(21) = Srate
                ArrDet(ArrCnt)(22) = Cerate

                ArrDet(ArrCnt)(23) = PartDesc
            End If
            '------------------------------------------------------
        Catch
            ' As in the first builder, groups finished before an error are kept and returned.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        ' Runs on every path, including when Cmd or Dr is still Nothing.
        DisposeCmd(Cmd, Dr)
        Return ArrDet
    End Function
End Module
End Namespace
