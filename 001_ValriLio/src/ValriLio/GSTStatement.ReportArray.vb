' Builds the figures for a GST statement by reading opening, sale, sale-note, purchase,
' purchase-note, expenditure, capital-expenditure and advance rows through OleDb on structY.Con.
' Each row's amounts are added into a column of a month slot in the shared GRepArr. Depending on
' which REPGST radio button is checked, the row also goes into one of the shared ArrayLists,
' either grouped by rate or one entry per document. The work happens in a fixed order: reset the
' slots and lists, run each table section, then derive total columns from the filled ones. The
' sections share the StCmd and StDr fields, so each section must finish with its reader before the
' next one starts.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports mySWTOOL.melraRel
Imports myTOOL
Imports myTOOL.Tool.CONSTVAR
Imports VB = Microsoft.VisualBasic

Namespace ValriLio
Partial Module GSTStatement

    ''' <summary>
    ''' Fills GRepArr and the detail lists from scratch on every call. When xPartyId is above zero,
    ''' each query gets a PARTY filter; when it is 0, all parties are included. When xMonthId is
    ''' above zero, only rows whose month equals it are counted, and all of them go into slot 1.
    ''' When xMonthId is 0, each row goes into the slot for its own month. Errors never leave this
    ''' method: they are shown in message boxes.
    ''' </summary>
    Public Sub FillReportArr(Optional ByVal xPartyId As Integer = 0, Optional ByVal xMonthId As Integer = 0)

        ' Declared as Object because it serves as the slot index for GRepArr and is also compared
        ' with xMonthId. Each section sets it from the current row's date.
        Dim xMonth As Object
        ' Says whether the current row is counted. It is only reassigned inside the xMonthId > 0
        ' branches, so with no month chosen it stays True for every section. With a month chosen,
        ' it keeps the last row's result from one section into the next.
        Dim zAdd As Boolean
        ' zct and zFound drive the rate search in the grouped view. After the search, zct points
        ' either at the matching entry or at the entry just added.
        Dim zct As Integer
        Dim zFound As Boolean
        Dim zVal As Double

        Try
            ' With a chosen month, slot 1 is the only slot that receives rows. The loop below
            ' recreates every slot, including this one, anyway.
            If xMonthId > 0 Then
                xMonth = 1
                GRepArr(xMonth) = New Object(210) {}
            End If

            ' Each slot gets indexes 0 to 210, and 210 is the highest column written below. The
            ' loop starts at 1, so slot 0 is not rebuilt here.
            For xMonth = 1 To GRepArr.Length - 1
                GRepArr(xMonth) = New Object(210) {}
                afill(GRepArr(xMonth), 0.0, 0)
            Next

            ' When the opening section reads no rows, xMonth keeps this value. The opening-list
            ' addition further down indexes GRepArr with it.
            xMonth = xMonthId
            zAdd = True
            zct = 0
            zFound = False
            zVal = 0.0
            ' The lists are recreated on each call, so entries added to them in an earlier call do
            ' not carry into this one.
            SaleArr = New ArrayList
            InterSaleArr = New ArrayList
            ExmSaleArr = New ArrayList
            AdvRecArr = New ArrayList
            InterAdvRecArr = New ArrayList
            ExpSaleArr = New ArrayList
            NilSaleArr = New ArrayList
            NonSaleArr = New ArrayList
            ZeroSaleArr = New ArrayList
            DbNoteArr = New ArrayList
            RevCPurcArr = New ArrayList
            interRevCPurcArr = New ArrayList
            AdvPaidAdjArr = New ArrayList
            RevCAdvPaidArr = New ArrayList
            ImpRevCPurcArr = New ArrayList
            OpArr = New ArrayList
            PurcArr = New ArrayList
            InterPurcArr = New ArrayList
            AdvRecAdjArr = New ArrayList
            InterAdvRecAdjArr = New ArrayList
            ImpPurcArr = New ArrayList
            NilPurcArr = New ArrayList
            ExmPurcArr = New ArrayList
            NonPurcArr = New ArrayList
            ZeroPurcArr = New ArrayList
            CrNoteArr = New ArrayList
            ExArr = New ArrayList
            CapExArr = New ArrayList
            AdvPaidArr = New ArrayList

            ' Opening section: reads GGOODDET rows whose FLAG equals OPEN_IN and adds GTOT1, SGST,
            ' CGST, IGST and CESS into columns 1 to 5 of the row's slot.
            Try 'OPENING BALANCE
                StCmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & OPEN_IN, structY.Con)
                StDr = StCmd.ExecuteReader
                Do While StDr.Read = True
                    Try
                        ' The slot number comes from DateModule.Month of the row's Date column.
                        ' Every later section uses the same step, though the advance and
                        ' expenditure tables read DOCDATE instead.
                        xMonth = DateModule.Month(StDr.Item("Date"))
                        If xMonthId > 0 Then
                            ' Example: with xMonthId = 5, a row from month 5 sets zAdd True and is
                            ' added into slot 1. A row from month 6 sets zAdd False and is
                            ' skipped, but xMonth is still set to 1.
                            zAdd = IIf(xMonth = xMonthId, True, False)
                            xMonth = 1 'REEPLACE FOR FILL
                        End If
                        If zAdd Then
                            'ADD
                            GRepArr(xMonth)(1) += StDr.Item("GTOT1")
                            GRepArr(xMonth)(2) += StDr.Item("SGST")
                            GRepArr(xMonth)(3) += StDr.Item("CGST")
                            GRepArr(xMonth)(4) += StDr.Item("IGST")
                            GRepArr(xMonth)(5) += StDr.Item("CESS")
                        End If
                    Catch ez As Exception
                        ' A failing row shows a message and the loop moves on to the next row. Any
                        ' additions already made from that row stay in GRepArr.
                        MsgBox(Err.Description)
                    End Try
                Loop
                ' The shared command and reader go to DisposeCmd before the next section assigns
                ' new ones to StCmd and StDr.
                DisposeCmd(StCmd, StDr)

                ' The semi view passes True and the detailed view passes False. If neither button
                ' is checked, GetGoodsDetailArr is not called and OpArr stays empty.
                If REPGST.RdSemi.Checked Then
                    Call GetGoodsDetailArr(0, OpArr, OPEN_IN, True, Nothing)
                ElseIf REPGST.RdDet.Checked Then
                    Call GetGoodsDetailArr(0, OpArr, OPEN_IN, False, Nothing)
                End If
                ' This branch runs only when the list has an entry and zAdd is False. With no
                ' month chosen, zAdd is True, so it is skipped. With a month chosen, it depends on
                ' whether the last opening row read fell outside that month.
                If OpArr.Count > 0 And Not zAdd Then
                    If REPGST.RdSemi.Checked Then
                        ' In the semi view, positions 2 to 6 of the first OpArr entry go into
                        ' columns 1 to 5. The detailed view adds only position 4, and only into
                        ' column 1.
                        GRepArr(xMonth)(1) += OpArr(0)(2)
                        GRepArr(xMonth)(2) += OpArr(0)(3)
                        GRepArr(xMonth)(3) += OpArr(0)(4)
                        GRepArr(xMonth)(4) += OpArr(0)(5)
                        GRepArr(xMonth)(5) += OpArr(0)(6)
                    Else
                        GRepArr(xMonth)(1) += OpArr(0)(4)
                    End If
                End If
            Catch ez As Exception
                ' Section-level failures get the "ERROP/" prefix, so the message shows which
                ' section stopped. Each later section uses its own prefix.
                MsgBox("ERROP/" & Err.Description)
            End Try
            ' Sales section: GSALE rows with ENTFLAG 1 whose CNCLFLG is not 'Y'. The party filter
            ' is added with AND because the query already has a WHERE clause.
            Try 'SALE
                StCmd = New OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'" & IIf(xPartyId > 0, " AND PARTY=" & xPartyId, ""), structY.Con)
                StDr = StCmd.ExecuteReader
                Do While StDr.Read = True
                    Try
                        xMonth = DateModule.Month(StDr.Item("Date"))
                        If xMonthId > 0 Then
                            zAdd = IIf(xMonth = xMonthId, True, False)
                            xMonth = 1 'REEPLACE FOR FILL
                        End If
                        If zAdd Then
                            ' The taxable value comes from GetAddLessTaxable on the current row,
                            ' not from a single column. The tax amounts come straight from SGST,
                            ' CGST, IGST and CESS.
                            zVal = GetAddLessTaxable(StDr)
                            Dim zArr As ArrayList
                            ' INVCTYPE picks the five-column group and the list. 2 goes to 61–65
                            ' with ExmSaleArr; 3 or 4 to 66–70 with ExpSaleArr; 5 to 71–75 with
                            ' NilSaleArr; 6 to 76–80 with NonSaleArr; 7 to 201–205 with
                            ' ZeroSaleArr. Any other value falls to the BTYPE split.
                            Select Case StDr.Item("INVCTYPE")
                                Case 2
                                    GRepArr(xMonth)(61) += zVal
                                    GRepArr(xMonth)(62) += StDr.Item("SGST")
                                    GRepArr(xMonth)(63) += StDr.Item("CGST")
                                    GRepArr(xMonth)(64) += StDr.Item("IGST")
                                    GRepArr(xMonth)(65) += StDr.Item("CESS")
                                    zArr = ExmSaleArr
                                Case 3, 4
                                    GRepArr(xMonth)(66) += zVal
                                    GRepArr(xMonth)(67) += StDr.Item("SGST")
                                    GRepArr(xMonth)(68) += StDr.Item("CGST")
                                    GRepArr(xMonth)(69) += StDr.Item("IGST")
                                    GRepArr(xMonth)(70) += StDr.Item("CESS")
                                    zArr = ExpSaleArr
                                Case 5
                                    GRepArr(xMonth)(71) += zVal
                                    GRepArr(xMonth)(72) += StDr.Item("SGST")
                                    GRepArr(xMonth)(73) += StDr.Item("CGST")
                                    GRepArr(xMonth)(74) += StDr.Item("IGST")
                                    GRepArr(xMonth)(75) += StDr.Item("CESS")
                                    zArr = NilSaleArr
                                Case 6
                                    GRepArr(xMonth)(76) += zVal
                                    GRepArr(xMonth)(77) += StDr.Item("SGST")
                                    GRepArr(xMonth)(78) += StDr.Item("CGST")
                                    GRepArr(xMonth)(79) += StDr.Item("IGST")
                                    GRepArr(xMonth)(80) += StDr.Item("CESS")
                                    zArr = NonSaleArr
                                Case 7
                                    ' This group sits at 201–205, after the total columns, and the
                                    ' totals below read it nowhere.
                                    GRepArr(xMonth)(201) += zVal
                                    GRepArr(xMonth)(202) += StDr.Item("SGST")
                                    GRepArr(xMonth)(203) += StDr.Item("CGST")
                                    GRepArr(xMonth)(204) += StDr.Item("IGST")
                                    GRepArr(xMonth)(205) += StDr.Item("CESS")
                                    zArr = ZeroSaleArr
                                Case Else
                                    ' For other INVCTYPE values, BTYPE 2 goes to 81–85 with
                                    ' InterSaleArr, and every other BTYPE goes to 86–90 with
                                    ' SaleArr. Every branch of this Select assigns zArr, so it is
                                    ' always set before the detail call.
                                    If StDr.Item("BTYPE") = 2 Then
                                        GRepArr(xMonth)(81) += zVal
                                        GRepArr(xMonth)(82) += StDr.Item("SGST")
                                        GRepArr(xMonth)(83) += StDr.Item("CGST")
                                        GRepArr(xMonth)(84) += StDr.Item("IGST")
                                        GRepArr(xMonth)(85) += StDr.Item("CESS")
                                        zArr = InterSaleArr
                                    Else
                                        GRepArr(xMonth)(86) += zVal
                                        GRepArr(xMonth)(87) += StDr.Item("SGST")
                                        GRepArr(xMonth)(88) += StDr.Item("CGST")
                                        GRepArr(xMonth)(89) += StDr.Item("IGST")
                                        GRepArr(xMonth)(90) += StDr.Item("CESS")
                                        zArr = SaleArr
                                    End If
                            End Select
                            'TAXABLE
                            GRepArr(xMonth)(6) += zVal
                            ' On top of its type group, every counted sale adds into columns 6 to
                            ' 9 and the column named NOBORDERLEFTBOTTOMRIGHT. Example: an INVCTYPE
                            ' 2 row with taxable 1000 and SGST 90 adds 1000 to columns 61 and 6,
                            ' and 90 to columns 62 and 7.
                            GRepArr(xMonth)(7) += StDr.Item("SGST")
                            GRepArr(xMonth)(8) += StDr.Item("CGST")
                            GRepArr(xMonth)(9) += StDr.Item("IGST")
                            GRepArr(xMonth)(NOBORDERLEFTBOTTOMRIGHT) += StDr.Item("CESS")
                            If REPGST.RdSemi.Checked Then
                                ' Passes the row's SRNO, the list chosen above, BILL_OUT and the
                                ' open reader, so GetGoodsDetailArr can read from the current row.
                                Call GetGoodsDetailArr(StDr.Item("SRNO"), zArr, BILL_OUT, True, StDr)
                            ElseIf REPGST.RdDet.Checked Then
                                Call GetGoodsDetailArr(StDr.Item("SRNO"), zArr, BILL_OUT, False, StDr)
                            End If
                        End If
                    Catch ez As Exception
                        MsgBox(Err.Description)
                    End Try
                Loop
                DisposeCmd(StCmd, StDr)


            Catch ez As Exception
                MsgBox("ERRSAL/" & Err.Description)
            End Try
            ' Sale notes: GSALE rows with ENTFLAG 2 that are not cancelled. Unlike plain sales,
            ' these add only to their own group, never to columns 6 to 9.
            Try 'CREDIT DEBITNOTE
                StCmd = New OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 2 AND CNCLFLG <> 'Y'" & IIf(xPartyId > 0, " AND PARTY=" & xPartyId, ""), structY.Con)
                StDr = StCmd.ExecuteReader
                Do While StDr.Read = True
                    Try
                        xMonth = DateModule.Month(StDr.Item("Date"))
                        If xMonthId > 0 Then
                            zAdd = IIf(xMonth = xMonthId, True, False)
                            xMonth = 1 'REEPLACE FOR FILL
                        End If
                        If zAdd Then
                            zVal = GetAddLessTaxable(StDr)
                            ' Notes marked "S" go to 171–175 and DbNoteArr. Every other value goes
                            ' to 36–40 and AdvRecAdjArr. Both are passed to GetGoodsDetailArr with
                            ' RET_SALE.
                            If StDr.Item("INVCTYPESTR") = "S" Then
                                GRepArr(xMonth)(171) += zVal
                                GRepArr(xMonth)(172) += StDr.Item("SGST")
                                GRepArr(xMonth)(173) += StDr.Item("CGST")
                                GRepArr(xMonth)(174) += StDr.Item("IGST")
                                GRepArr(xMonth)(175) += StDr.Item("CESS")
                                If REPGST.RdSemi.Checked Then
                                    Call GetGoodsDetailArr(StDr.Item("SRNO"), DbNoteArr, RET_SALE, True, StDr)
                                ElseIf REPGST.RdDet.Checked Then
                                    Call GetGoodsDetailArr(StDr.Item("SRNO"), DbNoteArr, RET_SALE, False, StDr)
                                End If
                            Else
                                GRepArr(xMonth)(36) += zVal
                                GRepArr(xMonth)(37) += StDr.Item("SGST")
                                GRepArr(xMonth)(38) += StDr.Item("CGST")
                                GRepArr(xMonth)(39) += StDr.Item("IGST")
                                GRepArr(xMonth)(40) += StDr.Item("CESS")
                                If REPGST.RdSemi.Checked Then
                                    Call GetGoodsDetailArr(StDr.Item("SRNO"), AdvRecAdjArr, RET_SALE, True, StDr)
                                ElseIf REPGST.RdDet.Checked Then
                                    Call GetGoodsDetailArr(StDr.Item("SRNO"), AdvRecAdjArr, RET_SALE, False, StDr)
                                End If
                            End If
                        End If
                    Catch ez As Exception
                        MsgBox(Err.Description)
                    End Try
                Loop
                DisposeCmd(StCmd, StDr)
            Catch ez As Exception
                MsgBox("ERRCRNOTE/" & Err.Description)
            End Try
            ' Purchase section: GPURCH rows with ENTFLAG 1 that are not cancelled, filtered by
            ' party when one is given.
            Try 'PURCHASE
                StCmd = New OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'" & IIf(xPartyId > 0, " AND PARTY=" & xPartyId, ""), structY.Con)
                StDr = StCmd.ExecuteReader
                Do While StDr.Read = True
                    Try
                        xMonth = DateModule.Month(StDr.Item("Date"))
                        If xMonthId > 0 Then
                            zAdd = IIf(xMonth = xMonthId, True, False)
                            xMonth = 1 'REEPLACE FOR FILL
                        End If
                        If zAdd Then
                            zVal = GetAddLessTaxable(StDr)
                            Dim zArr As ArrayList
                            ' CATEGORY 2 rows use their own groups. INVCTYPE 3 or 4 goes to
                            ' 176–180 with ImpRevCPurcArr. Otherwise BTYPE 2 goes to 151–155 with
                            ' interRevCPurcArr, and any other BTYPE to 156–160 with RevCPurcArr.
                            ' These groups feed columns 191 to 195 in the totals.
                            If StDr.Item("CATEGORY") = 2 Then
                                If StDr.Item("INVCTYPE") = 3 Or StDr.Item("INVCTYPE") = 4 Then
                                    GRepArr(xMonth)(176) += zVal
                                    GRepArr(xMonth)(177) += StDr.Item("SGST")
                                    GRepArr(xMonth)(178) += StDr.Item("CGST")
                                    GRepArr(xMonth)(179) += StDr.Item("IGST")
                                    GRepArr(xMonth)(180) += StDr.Item("CESS")
                                    zArr = ImpRevCPurcArr
                                Else
                                    If StDr.Item("BTYPE") = 2 Then
                                        GRepArr(xMonth)(151) += zVal
                                        GRepArr(xMonth)(152) += StDr.Item("SGST")
                                        GRepArr(xMonth)(153) += StDr.Item("CGST")
                                        GRepArr(xMonth)(154) += StDr.Item("IGST")
                                        GRepArr(xMonth)(155) += StDr.Item("CESS")
                                        zArr = interRevCPurcArr
                                    Else
                                        GRepArr(xMonth)(156) += zVal
                                        GRepArr(xMonth)(157) += StDr.Item("SGST")
                                        GRepArr(xMonth)(158) += StDr.Item("CGST")
                                        GRepArr(xMonth)(159) += StDr.Item("IGST")
                                        GRepArr(xMonth)(160) += StDr.Item("CESS")
                                        zArr = RevCPurcArr
                                    End If
                                End If
                            Else
                                ' Other categories follow the same INVCTYPE routing as sales,
                                ' shifted to purchase columns. 2 goes to 91–95, 3 or 4 to 96–100,
                                ' 5 to 101–105, 6 to 106–110 and 7 to 206–210. Any other value
                                ' splits on BTYPE into 111–115 or 116–120.
                                Select Case StDr.Item("INVCTYPE")
                                    Case 2
                                        GRepArr(xMonth)(91) += zVal
                                        GRepArr(xMonth)(92) += StDr.Item("SGST")
                                        GRepArr(xMonth)(93) += StDr.Item("CGST")
                                        GRepArr(xMonth)(94) += StDr.Item("IGST")
                                        GRepArr(xMonth)(95) += StDr.Item("CESS")
                                        zArr = ExmPurcArr
                                    Case 3, 4
                                        GRepArr(xMonth)(96) += zVal
                                        GRepArr(xMonth)(97) += StDr.Item("SGST")
                                        GRepArr(xMonth)(98) += StDr.Item("CGST")
                                        GRepArr(xMonth)(99) += StDr.Item("IGST")
                                        GRepArr(xMonth)(100) += StDr.Item("CESS")
                                        zArr = ImpPurcArr
                                    Case 5
                                        GRepArr(xMonth)(101) += zVal
                                        GRepArr(xMonth)(102) += StDr.Item("SGST")
                                        GRepArr(xMonth)(103) += StDr.Item("CGST")
                                        GRepArr(xMonth)(104) += StDr.Item("IGST")
                                        GRepArr(xMonth)(105) += StDr.Item("CESS")
                                        zArr = NilPurcArr
                                    Case 6
                                        GRepArr(xMonth)(106) += zVal
                                        GRepArr(xMonth)(107) += StDr.Item("SGST")
                                        GRepArr(xMonth)(108) += StDr.Item("CGST")
                                        GRepArr(xMonth)(109) += StDr.Item("IGST")
                                        GRepArr(xMonth)(110) += StDr.Item("CESS")
                                        zArr = NonPurcArr
                                    Case 7
                                        GRepArr(xMonth)(206) += zVal
                                        GRepArr(xMonth)(207) += StDr.Item("SGST")
                                        GRepArr(xMonth)(208) += StDr.Item("CGST")
                                        GRepArr(xMonth)(209) += StDr.Item("IGST")
                                        GRepArr(xMonth)(210) += StDr.Item("CESS")
                                        zArr = ZeroPurcArr
                                    Case Else
                                        If StDr.Item("BTYPE") = 2 Then
                                            GRepArr(xMonth)(111) += zVal
                                            GRepArr(xMonth)(112) += StDr.Item("SGST")
                                            GRepArr(xMonth)(113) += StDr.Item("CGST")
                                            GRepArr(xMonth)(114) += StDr.Item("IGST")
                                            GRepArr(xMonth)(115) += StDr.Item("CESS")
                                            zArr = InterPurcArr
                                        Else
                                            GRepArr(xMonth)(116) += zVal
                                            GRepArr(xMonth)(117) += StDr.Item("SGST")
                                            GRepArr(xMonth)(118) += StDr.Item("CGST")
                                            GRepArr(xMonth)(119) += StDr.Item("IGST")
                                            GRepArr(xMonth)(120) += StDr.Item("CESS")
                                            zArr = PurcArr
                                        End If
                                End Select
                            End If
                            ' Every counted purchase, whatever its category, also adds into the
                            ' columns named by these constants and into column 15.
                            GRepArr(xMonth)(NOBORDERLEFTRIGHT) += zVal
                            GRepArr(xMonth)(NOBORDERSALL) += StDr.Item("SGST")
                            GRepArr(xMonth)(BORDERLEFTRIGHT) += StDr.Item("CGST")
                            GRepArr(xMonth)(BORDERLEFTBOTTOMRIGHT) += StDr.Item("IGST")
                            GRepArr(xMonth)(15) += StDr.Item("CESS")
                            'RCM STATEMENT 
                            GRepArr(xMonth)(181) += 0
                            ' Columns 181 and 186 only ever receive 0. The NO... claim amounts go
                            ' to 182–185, and the remainder of each T... claim after subtracting
                            ' them goes to 187–190. Example: TSCLAIM 90 and NOSCLAIM 30 add 30 to
                            ' column 182 and 60 to column 187.
                            GRepArr(xMonth)(182) += StDr.Item("NOSCLAIM")
                            GRepArr(xMonth)(183) += StDr.Item("NOCCLAIM")
                            GRepArr(xMonth)(184) += StDr.Item("NOICLAIM")
                            GRepArr(xMonth)(185) += StDr.Item("NOCSCLAIM")
                            GRepArr(xMonth)(186) += 0
                            GRepArr(xMonth)(187) += StDr.Item("TSCLAIM") - StDr.Item("NOSCLAIM")
                            GRepArr(xMonth)(188) += StDr.Item("TCCLAIM") - StDr.Item("NOCCLAIM")
                            GRepArr(xMonth)(189) += StDr.Item("TICLAIM") - StDr.Item("NOICLAIM")
                            GRepArr(xMonth)(190) += StDr.Item("TCSCLAIM") - StDr.Item("NOCSCLAIM")
                            If REPGST.RdSemi.Checked Then
                                ' Passes BILL_IN with the list chosen in the category or type
                                ' branches above, all of which assign zArr.
                                Call GetGoodsDetailArr(StDr.Item("SRNO"), zArr, BILL_IN, True, StDr)
                            ElseIf REPGST.RdDet.Checked Then
                                Call GetGoodsDetailArr(StDr.Item("SRNO"), zArr, BILL_IN, False, StDr)
                            End If
                        End If
                    Catch ez As Exception
                        MsgBox(Err.Description)
                    End Try
                Loop
                DisposeCmd(StCmd, StDr)
            Catch ez As Exception
                MsgBox("ERRPUR/" & Err.Description)
            End Try

            ' Purchase notes: GPURCH rows with ENTFLAG 2 that are not cancelled. Notes marked "P"
            ' go to 161–165 with AdvPaidAdjArr. Every other value goes to 41–45 with CrNoteArr.
            Try 'DEBITNOTE
                StCmd = New OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 2 AND CNCLFLG <> 'Y'" & IIf(xPartyId > 0, " AND PARTY=" & xPartyId, ""), structY.Con)
                StDr = StCmd.ExecuteReader
                Do While StDr.Read = True
                    Try
                        xMonth = DateModule.Month(StDr.Item("Date"))
                        If xMonthId > 0 Then
                            zAdd = IIf(xMonth = xMonthId, True, False)
                            xMonth = 1 'REEPLACE FOR FILL
                        End If
                        If zAdd Then
                            zVal = GetAddLessTaxable(StDr)
                            Dim zArr As ArrayList
                            If StDr.Item("INVCTYPESTR") = "P" Then
                                GRepArr(xMonth)(161) += zVal
                                GRepArr(xMonth)(162) += StDr.Item("SGST")
                                GRepArr(xMonth)(163) += StDr.Item("CGST")
                                GRepArr(xMonth)(164) += StDr.Item("IGST")
                                GRepArr(xMonth)(165) += StDr.Item("CESS")
                                zArr = AdvPaidAdjArr
                            Else
                                GRepArr(xMonth)(41) += zVal
                                GRepArr(xMonth)(42) += StDr.Item("SGST")
                                GRepArr(xMonth)(43) += StDr.Item("CGST")
                                GRepArr(xMonth)(44) += StDr.Item("IGST")
                                GRepArr(xMonth)(45) += StDr.Item("CESS")
                                zArr = CrNoteArr
                            End If
                            If REPGST.RdSemi.Checked Then
                                ' Both lists are passed to GetGoodsDetailArr with RET_PURC,
                                ' together with the row's SRNO and the open reader.
                                Call GetGoodsDetailArr(StDr.Item("SRNO"), zArr, RET_PURC, True, StDr)
                            ElseIf REPGST.RdDet.Checked Then
                                Call GetGoodsDetailArr(StDr.Item("SRNO"), zArr, RET_PURC, False, StDr)
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                Loop
                DisposeCmd(StCmd, StDr)
            Catch ez As Exception
                MsgBox("ERRDBNOTE/" & Err.Description)
            End Try

            ' Expenditure section: GEXPENDITURE rows whose OPTFLAG equals
            ' GExpenditure.OPTEXPENDITURE. The month comes from DOCDATE, and the amounts come from
            ' AMOUNT, SAMT, CAMT, IAMT and CSAMT rather than from the sale or purchase columns.
            Try 'EXPENDITURE
                StCmd = New OleDbCommand("SELECT * FROM GEXPENDITURE WHERE OPTFLAG = " & GExpenditure.OPTEXPENDITURE & IIf(xPartyId > 0, " AND PARTY=" & xPartyId, ""), structY.Con)
                StDr = StCmd.ExecuteReader
                Do While StDr.Read = True
                    Try
                        xMonth = DateModule.Month(StDr.Item("DOCDATE"))
                        If xMonthId > 0 Then
                            zAdd = IIf(xMonth = xMonthId, True, False)
                            xMonth = 1 'REEPLACE FOR FILL
                        End If
                        If zAdd Then
                            ' These five constant-named columns are read again in columns 56 to 60
                            ' of the totals.
                            GRepArr(xMonth)(BORDERTOPBOTTOMRIGHT) += StDr.Item("AMOUNT")
                            GRepArr(xMonth)(BORDERTOPBOTTOM) += StDr.Item("SAMT")
                            GRepArr(xMonth)(BORDERALL) += StDr.Item("CAMT")
                            GRepArr(xMonth)(NOBORDERTOPBOTTOM) += StDr.Item("IAMT")
                            GRepArr(xMonth)(BORDERBOTTOMRIGHT) += StDr.Item("CSAMT")

                            If REPGST.RdSemi.Checked Then
                                ' The semi view keeps one ExArr entry per GSTRATE. A linear search
                                ' finds an entry whose position 1 matches; if none matches, a new
                                ' 7-place entry is appended. Example: two rows at rate 18 with
                                ' AMOUNT 100 and 50 leave one entry with 18 at position 1 and 150
                                ' at position 2.
                                zFound = False
                                For zct = 0 To ExArr.Count - 1
                                    If ExArr(zct)(1) = StDr.Item("GSTRATE") Then
                                        zFound = True
                                        Exit For
                                    End If
                                Next
                                If Not zFound Then
                                    Dim xArr(6) As Object
                                    xArr(1) = StDr.Item("GSTRATE")
                                    ExArr.Add(xArr)
                                    zct = ExArr.Count - 1
                                End If
                                ExArr(zct)(2) += StDr.Item("AMOUNT")
                                ExArr(zct)(3) += StDr.Item("SAMT")
                                ExArr(zct)(4) += StDr.Item("CAMT")
                                ExArr(zct)(5) += StDr.Item("IAMT")
                                ExArr(zct)(6) += StDr.Item("CSAMT")
                            ElseIf REPGST.RdDet.Checked Then
                                ' The detailed view keeps one entry per document. Positions 0 to 9
                                ' hold the inter-or-local mark, formatted date, number, party
                                ' name, rate and the five amounts. TOTAL goes at the position
                                ' named NOBORDERLEFTBOTTOMRIGHT. afill is called on the entry
                                ' first, before any position is set.
                                Dim xArr(NOBORDERLEFTRIGHT - 1) As Object
                                afill(xArr, "", 0)
                                ' "I" is written when BTYPE is 2, and "S" for any other value. The
                                ' capital and advance sections use the same rule.
                                xArr(0) = IIf(StDr.Item("BTYPE") = 2, "I", "S")
                                xArr(1) = SetDateInShowFormat(StDr.Item("DOCDATE"))
                                xArr(2) = StDr.Item("DOCNO")
                                xArr(3) = StDr.Item("PARTYNM")
                                xArr(4) = StDr.Item("GSTRATE")
                                xArr(5) = StDr.Item("AMOUNT")
                                xArr(6) = StDr.Item("SAMT")
                                xArr(7) = StDr.Item("CAMT")
                                xArr(8) = StDr.Item("IAMT")
                                xArr(9) = StDr.Item("CSAMT")
                                xArr(NOBORDERLEFTBOTTOMRIGHT) = StDr.Item("TOTAL")
                                ExArr.Add(xArr)
                            End If
                            ' When ITCVAL is 4, the tax amounts go to 182–185. Any other value
                            ' sends them to 187–190, so they reach the same columns the purchase
                            ' claim split uses.
                            If StDr.Item("ITCVAL") = 4 Then
                                GRepArr(xMonth)(181) += 0
                                GRepArr(xMonth)(182) += StDr.Item("SAMT")
                                GRepArr(xMonth)(183) += StDr.Item("CAMT")
                                GRepArr(xMonth)(184) += StDr.Item("IAMT")
                                GRepArr(xMonth)(185) += StDr.Item("CSAMT")
                            Else
                                GRepArr(xMonth)(186) += 0
                                GRepArr(xMonth)(187) += StDr.Item("SAMT")
                                GRepArr(xMonth)(188) += StDr.Item("CAMT")
                                GRepArr(xMonth)(189) += StDr.Item("IAMT")
                                GRepArr(xMonth)(190) += StDr.Item("CSAMT")
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                Loop
                DisposeCmd(StCmd, StDr)
            Catch ex As Exception
                MsgBox("ERREX/" & Err.Description)
            End Try

            ' Capital expenditure uses the same query shape with OPTCAPITALEXPENDITURE. It has its
            ' own five constant-named columns and CapExArr, and unlike ordinary expenditure it has
            ' no ITCVAL split.
            Try 'CAPITAL EXPENDITURE 
                StCmd = New OleDbCommand("SELECT * FROM GEXPENDITURE WHERE OPTFLAG = " & GExpenditure.OPTCAPITALEXPENDITURE & IIf(xPartyId > 0, " AND PARTY=" & xPartyId, ""), structY.Con)
                StDr = StCmd.ExecuteReader
                Do While StDr.Read = True
                    Try
                        xMonth = DateModule.Month(StDr.Item("DOCDATE"))
                        If xMonthId > 0 Then
                            zAdd = IIf(xMonth = xMonthId, True, False)
                            xMonth = 1 'REEPLACE FOR FILL
                        End If
                        If zAdd Then
                            GRepArr(xMonth)(BORDERLEFTBOTTOM) += StDr.Item("AMOUNT")
                            GRepArr(xMonth)(BORDERLEFTTOPRIGHT) += StDr.Item("SAMT")
                            GRepArr(xMonth)(NOBORDERTOPBOTTOMRIGHT) += StDr.Item("CAMT")
                            GRepArr(xMonth)(NOBORDERTOPRIGHT) += StDr.Item("IAMT")
                            GRepArr(xMonth)(NOBORDERBOTTOMRIGHT) += StDr.Item("CSAMT")

                            If REPGST.RdSemi.Checked Then
                                zFound = False
                                ' Same rate search as for expenditure, but over CapExArr. After
                                ' the search or the append, zct points at the entry to add into.
                                For zct = 0 To CapExArr.Count - 1
                                    If CapExArr(zct)(1) = StDr.Item("GSTRATE") Then
                                        zFound = True
                                        Exit For
                                    End If
                                Next
                                If Not zFound Then
                                    Dim xArr(6) As Object
                                    xArr(1) = StDr.Item("GSTRATE")
                                    CapExArr.Add(xArr)
                                    zct = CapExArr.Count - 1
                                End If
                                CapExArr(zct)(2) += StDr.Item("AMOUNT")
                                CapExArr(zct)(3) += StDr.Item("SAMT")
                                CapExArr(zct)(4) += StDr.Item("CAMT")
                                CapExArr(zct)(5) += StDr.Item("IAMT")
                                CapExArr(zct)(6) += StDr.Item("CSAMT")
                            ElseIf REPGST.RdDet.Checked Then
                                Dim xArr(NOBORDERLEFTRIGHT - 1) As Object
                                afill(xArr, "", 0)
                                xArr(0) = IIf(StDr.Item("BTYPE") = 2, "I", "S")
                                xArr(1) = SetDateInShowFormat(StDr.Item("DOCDATE"))
                                xArr(2) = StDr.Item("DOCNO")
                                xArr(3) = StDr.Item("PARTYNM")
                                xArr(4) = StDr.Item("GSTRATE")
                                xArr(5) = StDr.Item("AMOUNT")
                                xArr(6) = StDr.Item("SAMT")
                                xArr(7) = StDr.Item("CAMT")
                                xArr(8) = StDr.Item("IAMT")
                                xArr(9) = StDr.Item("CSAMT")
                                xArr(NOBORDERLEFTBOTTOMRIGHT) = StDr.Item("TOTAL")
                                CapExArr.Add(xArr)
                            End If
                        End If
                    Catch ez As Exception
                        MsgBox(Err.Description)
                    End Try
                Loop
                DisposeCmd(StCmd, StDr)
            Catch ez As Exception
                MsgBox("ERRCEX/" & Err.Description)
            End Try
            ' Advance section: GADVANCE has no ENTFLAG or cancel filter in the query, so the party
            ' filter is the only WHERE clause. That is why it starts with WHERE instead of AND.
            Try 'ADVANCE 
                StCmd = New OleDbCommand("SELECT * FROM GADVANCE" & IIf(xPartyId > 0, " WHERE PARTY=" & xPartyId, ""), structY.Con)
                StDr = StCmd.ExecuteReader
                Do While StDr.Read = True
                    Try
                        xMonth = DateModule.Month(StDr.Item("DOCDATE"))
                        If xMonthId > 0 Then
                            zAdd = IIf(xMonth = xMonthId, True, False)
                            xMonth = 1 'REEPLACE FOR FILL
                        End If
                        If zAdd Then
                            Dim zArr As ArrayList
                            ' Paid advances with CATEGORY 2 go to 146–150 and RevCAdvPaidArr.
                            ' Other paid advances split on BTYPE into 126–130 or 131–135, and both
                            ' use AdvPaidArr.
                            If StDr.Item("ENTFLAG") = GAdvance.ENTADVANCE_PAID Then
                                If StDr.Item("CATEGORY") = 2 Then
                                    GRepArr(xMonth)(146) += StDr.Item("AMOUNT")
                                    GRepArr(xMonth)(147) += StDr.Item("SAMT")
                                    GRepArr(xMonth)(148) += StDr.Item("CAMT")
                                    GRepArr(xMonth)(149) += StDr.Item("IAMT")
                                    GRepArr(xMonth)(150) += StDr.Item("CSAMT")
                                    zArr = RevCAdvPaidArr
                                Else
                                    If StDr.Item("BTYPE") = 2 Then
                                        GRepArr(xMonth)(126) += StDr.Item("AMOUNT")
                                        GRepArr(xMonth)(127) += StDr.Item("SAMT")
                                        GRepArr(xMonth)(128) += StDr.Item("CAMT")
                                        GRepArr(xMonth)(129) += StDr.Item("IAMT")
                                        GRepArr(xMonth)(130) += StDr.Item("CSAMT")
                                    Else
                                        GRepArr(xMonth)(131) += StDr.Item("AMOUNT")
                                        GRepArr(xMonth)(132) += StDr.Item("SAMT")
                                        GRepArr(xMonth)(133) += StDr.Item("CAMT")
                                        GRepArr(xMonth)(134) += StDr.Item("IAMT")
                                        GRepArr(xMonth)(135) += StDr.Item("CSAMT")
                                    End If
                                    zArr = AdvPaidArr
                                End If
                                ' Every paid advance also adds into 121–125, whichever branch it
                                ' took. These columns are not read by any total below.
                                GRepArr(xMonth)(121) += StDr.Item("AMOUNT")
                                GRepArr(xMonth)(122) += StDr.Item("SAMT")
                                GRepArr(xMonth)(123) += StDr.Item("CAMT")
                                GRepArr(xMonth)(124) += StDr.Item("IAMT")
                                GRepArr(xMonth)(125) += StDr.Item("CSAMT")
                            Else
                                ' Any ENTFLAG other than GAdvance.ENTADVANCE_PAID is treated as
                                ' received. BTYPE 2 goes to 136–140 with InterAdvRecArr, and any
                                ' other BTYPE to 141–145 with AdvRecArr.
                                If StDr.Item("BTYPE") = 2 Then
                                    GRepArr(xMonth)(136) += StDr.Item("AMOUNT")
                                    GRepArr(xMonth)(137) += StDr.Item("SAMT")
                                    GRepArr(xMonth)(138) += StDr.Item("CAMT")
                                    GRepArr(xMonth)(139) += StDr.Item("IAMT")
                                    GRepArr(xMonth)(140) += StDr.Item("CSAMT")
                                    zArr = InterAdvRecArr
                                Else
                                    GRepArr(xMonth)(141) += StDr.Item("AMOUNT")
                                    GRepArr(xMonth)(142) += StDr.Item("SAMT")
                                    GRepArr(xMonth)(143) += StDr.Item("CAMT")
                                    GRepArr(xMonth)(144) += StDr.Item("IAMT")
                                    GRepArr(xMonth)(145) += StDr.Item("CSAMT")
                                    zArr = AdvRecArr
                                End If
                                'TAXABLE
                                GRepArr(xMonth)(DOTTEDBORDERBOTTOM) += StDr.Item("AMOUNT")
                                ' Received advances also add into the four constant-named columns
                                ' and column 30. These are the advance terms in columns 51 to 55.
                                GRepArr(xMonth)(DOTTEDBORDERTOP) += StDr.Item("SAMT")
                                GRepArr(xMonth)(DOTTEDBORDERTOPBOTTOM) += StDr.Item("CAMT")
                                GRepArr(xMonth)(BORDERTOPRIGHT) += StDr.Item("IAMT")
                                GRepArr(xMonth)(30) += StDr.Item("CSAMT")
                            End If

                            If REPGST.RdSemi.Checked Then
                                zFound = False
                                ' The grouping key here is both GSTRATE and ENTFLAG, so new
                                ' entries get 8 places, with ENTFLAG stored at position 7. The
                                ' amounts still go to positions 2 to 6, as in the expenditure
                                ' lists.
                                For zct = 0 To zArr.Count - 1
                                    If zArr(zct)(1) = StDr.Item("GSTRATE") _
                                    And zArr(zct)(7) = StDr.Item("ENTFLAG") Then
                                        zFound = True
                                        Exit For
                                    End If
                                Next
                                If Not zFound Then
                                    Dim xArr(7) As Object
                                    xArr(1) = StDr.Item("GSTRATE")
                                    xArr(7) = StDr.Item("ENTFLAG")
                                    zArr.Add(xArr)
                                    zct = zArr.Count - 1
                                End If
                                zArr(zct)(2) += StDr.Item("AMOUNT")
                                zArr(zct)(3) += StDr.Item("SAMT")
                                zArr(zct)(4) += StDr.Item("CAMT")
                                zArr(zct)(5) += StDr.Item("IAMT")
                                zArr(zct)(6) += StDr.Item("CSAMT")
                            ElseIf REPGST.RdDet.Checked Then
                                ' The detailed advance entries use the same layout as the
                                ' expenditure ones, added to whichever list the branches above
                                ' chose.
                                Dim xArr(NOBORDERLEFTRIGHT - 1) As Object
                                afill(xArr, "", 0)
                                xArr(0) = IIf(StDr.Item("BTYPE") = 2, "I", "S")
                                xArr(1) = SetDateInShowFormat(StDr.Item("DOCDATE"))
                                xArr(2) = StDr.Item("DOCNO")
                                xArr(3) = StDr.Item("PARTYNM")
                                xArr(4) = StDr.Item("GSTRATE")
                                xArr(5) = StDr.Item("AMOUNT")
                                xArr(6) = StDr.Item("SAMT")
                                xArr(7) = StDr.Item("CAMT")
                                xArr(8) = StDr.Item("IAMT")
                                xArr(9) = StDr.Item("CSAMT")
                                xArr(NOBORDERLEFTBOTTOMRIGHT) = StDr.Item("TOTAL")
                                zArr.Add(xArr)
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                Loop
                DisposeCmd(StCmd, StDr)
            Catch ex As Exception
                MsgBox("ERRADV/" & Err.Description)
            End Try
            ' The loop runs over every slot, including slots that no row reached. Those slots just
            ' sum to zero.
            For xMonth = 1 To GRepArr.Length - 1
            'TOTAL
            GRepArr(xMonth)(51) = GRepArr(xMonth)(6) + GRepArr(xMonth)(DOTTEDBORDERBOTTOM) _
                    + GRepArr(xMonth)(171) + GRepArr(xMonth)(161)

            ' The totals run after all sections, because they read columns filled above.
            ' They are worked out for every month slot; a selected month sits in slot 1. Column 51
            ' and columns 52 to 55 add sales, received advances, "S" notes and "P" notes.
            GRepArr(xMonth)(52) = GRepArr(xMonth)(7) + GRepArr(xMonth)(DOTTEDBORDERTOP) _
                    + GRepArr(xMonth)(172) + GRepArr(xMonth)(162)
            GRepArr(xMonth)(53) = GRepArr(xMonth)(8) + GRepArr(xMonth)(DOTTEDBORDERTOPBOTTOM) _
                    + GRepArr(xMonth)(173) + GRepArr(xMonth)(163)
            GRepArr(xMonth)(54) = GRepArr(xMonth)(9) + GRepArr(xMonth)(BORDERTOPRIGHT) _
                    + GRepArr(xMonth)(174) + GRepArr(xMonth)(164)
            GRepArr(xMonth)(55) = GRepArr(xMonth)(NOBORDERLEFTBOTTOMRIGHT) + GRepArr(xMonth)(30) _
                    + GRepArr(xMonth)(175) + GRepArr(xMonth)(165)

            ' Columns 191 to 195 add the CATEGORY 2 purchase groups (156–160 and 151–155), the
            ' CATEGORY 2 paid advances (146–150) and the CATEGORY 2 import purchases (176–180).
            GRepArr(xMonth)(191) = GRepArr(xMonth)(156) + GRepArr(xMonth)(151) _
                    + GRepArr(xMonth)(146) + GRepArr(xMonth)(176)
            GRepArr(xMonth)(192) = GRepArr(xMonth)(157) + GRepArr(xMonth)(152) _
                    + GRepArr(xMonth)(147) + GRepArr(xMonth)(177)
            GRepArr(xMonth)(193) = GRepArr(xMonth)(158) + GRepArr(xMonth)(153) _
                    + GRepArr(xMonth)(148) + GRepArr(xMonth)(178)
            GRepArr(xMonth)(194) = GRepArr(xMonth)(159) + GRepArr(xMonth)(154) _
                    + GRepArr(xMonth)(149) + GRepArr(xMonth)(179)
            GRepArr(xMonth)(195) = GRepArr(xMonth)(160) + GRepArr(xMonth)(155) _
                    + GRepArr(xMonth)(150) + GRepArr(xMonth)(180)

            ' Columns 56 to 60 add every non-CATEGORY 2 purchase group, ordinary and capital
            ' expenditure, and both note groups 36–40 and 41–45. Example for column 56: purchases
            ' 116 = 500, expenditure 200 and note 41 = 50 give 750.
            GRepArr(xMonth)(56) = GRepArr(xMonth)(116) + GRepArr(xMonth)(111) + GRepArr(xMonth)(96) + GRepArr(xMonth)(101) + GRepArr(xMonth)(91) + GRepArr(xMonth)(106) + GRepArr(xMonth)(206) + GRepArr(xMonth)(BORDERTOPBOTTOMRIGHT) + GRepArr(xMonth)(BORDERLEFTBOTTOM) + GRepArr(xMonth)(36) + GRepArr(xMonth)(41) 'TAXABLE
            GRepArr(xMonth)(57) = GRepArr(xMonth)(117) + GRepArr(xMonth)(112) + GRepArr(xMonth)(97) + GRepArr(xMonth)(102) + GRepArr(xMonth)(92) + GRepArr(xMonth)(107) + GRepArr(xMonth)(207) + GRepArr(xMonth)(BORDERTOPBOTTOM) + GRepArr(xMonth)(BORDERLEFTTOPRIGHT) + GRepArr(xMonth)(37) + GRepArr(xMonth)(42) 'SGST
            GRepArr(xMonth)(58) = GRepArr(xMonth)(118) + GRepArr(xMonth)(113) + GRepArr(xMonth)(98) + GRepArr(xMonth)(103) + GRepArr(xMonth)(93) + GRepArr(xMonth)(108) + GRepArr(xMonth)(208) + GRepArr(xMonth)(BORDERALL) + GRepArr(xMonth)(NOBORDERTOPBOTTOMRIGHT) + GRepArr(xMonth)(38) + GRepArr(xMonth)(43) 'CGST
            GRepArr(xMonth)(59) = GRepArr(xMonth)(119) + GRepArr(xMonth)(114) + GRepArr(xMonth)(99) + GRepArr(xMonth)(104) + GRepArr(xMonth)(94) + GRepArr(xMonth)(109) + GRepArr(xMonth)(209) + GRepArr(xMonth)(NOBORDERTOPBOTTOM) + GRepArr(xMonth)(NOBORDERTOPRIGHT) + GRepArr(xMonth)(39) + GRepArr(xMonth)(44) 'IGST
            GRepArr(xMonth)(60) = GRepArr(xMonth)(120) + GRepArr(xMonth)(115) + GRepArr(xMonth)(100) + GRepArr(xMonth)(105) + GRepArr(xMonth)(95) + GRepArr(xMonth)(110) + GRepArr(xMonth)(210) + GRepArr(xMonth)(BORDERBOTTOMRIGHT) + GRepArr(xMonth)(NOBORDERBOTTOMRIGHT) + GRepArr(xMonth)(40) + GRepArr(xMonth)(45) 'CESS
            'TOTAL RELEASE 
            GRepArr(xMonth)(196) = GRepArr(xMonth)(56) - GRepArr(xMonth)(181)
            ' Columns 196 to 200 are columns 56 to 60 minus columns 181 to 185. Because column 181
            ' only ever receives 0, column 196 equals column 56. Example: column 57 = 900 and
            ' column 182 = 100 give column 197 = 800.
            GRepArr(xMonth)(197) = GRepArr(xMonth)(57) - GRepArr(xMonth)(182)
            GRepArr(xMonth)(198) = GRepArr(xMonth)(58) - GRepArr(xMonth)(183)
            GRepArr(xMonth)(199) = GRepArr(xMonth)(59) - GRepArr(xMonth)(184)
            GRepArr(xMonth)(200) = GRepArr(xMonth)(60) - GRepArr(xMonth)(185)
            'TOTAL EXPENSENS
            GRepArr(xMonth)(31) = GRepArr(xMonth)(51) + GRepArr(xMonth)(191) - GRepArr(xMonth)(186)
            ' Columns 31 to 35 add columns 51 to 55 and 191 to 195, then subtract columns 186 to
            ' 190. Example: column 52 = 1000, column 192 = 200 and column 187 = 300 give column 32
            ' = 900. Column 186 only ever receives 0, so column 31 is column 51 plus column 191.
            GRepArr(xMonth)(32) = GRepArr(xMonth)(52) + GRepArr(xMonth)(192) - GRepArr(xMonth)(187)
            GRepArr(xMonth)(33) = GRepArr(xMonth)(53) + GRepArr(xMonth)(193) - GRepArr(xMonth)(188)
            GRepArr(xMonth)(34) = GRepArr(xMonth)(54) + GRepArr(xMonth)(194) - GRepArr(xMonth)(189)
            GRepArr(xMonth)(35) = GRepArr(xMonth)(55) + GRepArr(xMonth)(195) - GRepArr(xMonth)(190)
            Next
        Catch ez As Exception
            ' A failure outside the section blocks, such as in the slot reset or the totals loop,
            ' shows its description here without a prefix and ends the method.
            MsgBox(Err.Description)
        End Try

    End Sub

End Module
End Namespace
