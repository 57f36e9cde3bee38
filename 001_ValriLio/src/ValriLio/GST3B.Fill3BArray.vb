' Totals one period's sales, advances, purchases, expenses and bank and cash book entries into the
' form's summary arrays, reading each table in turn through the shared structY connection. Every
' accumulator is first passed to afill. Each section then opens a reader into structY.Cmd and
' structY.Dr and keeps only rows whose date month passes CheckMonth. It adds amounts directly or
' through CalOutwardArr, CalInwardArr and SetITCAvailable, which are called with 1 for ordinary
' entries and -1 for some return entries. Each reader goes to DisposeCmd before the next section
' replaces structY.Cmd and structY.Dr, so the sections run strictly one after another.
Imports ValriLio.plbs
Imports MySWTOOL.IMSTOOLS

Imports ValriLio.Tool
Namespace ValriLio
Partial Public Class GST3B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds all totals on each call. Because of the per-row Try blocks, a row that throws is
    ''' dropped from the sums; only the sale loop shows a message for such a row, and the other
    ''' loops skip it silently.
    ''' </summary>
    Private Sub Fill3BArray()
        ' md and isEnter are shared by every section, and each row sets both again before using
        ' them.
        Dim md As Integer = 0
        Dim isEnter As Boolean = True
        Dim InvctypeAdd As Integer = 0
        Dim Adv13Flg As Boolean = False


        IStateArr = New ArrayList
        IStateArr.Add(New Object(0) {})

        ' Each accumulator is passed to afill with a zero start value (IStateValArr gets an empty
        ' string) before any table is read, so repeated calls do not add onto the previous period.
        afill(Me.OUTZeroRatedArr, 0, 0)          'OUTZeroRatedArr 
        afill(Me.OUTNilExmtRatedArr, 0, 0)       'OUTNilExmtRatedArr
        afill(Me.OUTOtherArr, 0, 0)              'OUTOtherArr
        afill(Me.OUTNonGSTArr, 0, 0)             'OUTNonGSTArr
        afill(Me.INRevChrArr, 0, 0)

        afill(ITCImportGds, 0, 0)                'ITCImportGds
        afill(Me.ITCImportSer, 0, 0)             'ITCImportSer
        afill(Me.ITCRevCharge, 0, 0)             'ITCRevCharge
        afill(Me.ITCFromISD, 0, 0)               'ITCFromISD
        afill(Me.ITCOther, 0, 0)                 'ITCOther
        afill(Me.ITCIneligible, 0, 0)            'ITCIneligible

        afill(TotNilGSTArr, 0, 0)
        afill(TotNonGSTArr, 0, 0)
        afill(IStateValArr, "", 0)
        'CALCULATION OF OUTWARD SUPPLY ARRAYS
        '---------------------------------------
        Try
            ' Rows whose CNCLFLG is 'Y' are left out. The ordering does not change the sums, which
            ' only add.
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            While structY.Dr.Read
                ' Each row has its own Try, so a row that fails to convert (a DBNull amount, say)
                ' is reported with a message and is left out of every total.
                Try
                    md = GetMon(structY.Dr!Date.ToString, True)
                    ' ENTFLAG 1 is an ordinary sale, and ENTFLAG 2 with INVCTYPESTR "S" is a sale
                    ' return. And, Or and IIf do not short-circuit, so ENTFLAG and INVCTYPESTR are
                    ' read for every row. For example, ENTFLAG 2 with "P" in the period gives
                    ' False here and falls to the ElseIf below.
                    isEnter = IIf(CheckMonth(md) And (structY.Dr!ENTFLAG = 1 Or (structY.Dr!ENTFLAG = 2 And structY.Dr!INVCTYPESTR.ToString = "S")), True, False)
                    If isEnter = True Then
                        'CHECK INVOICE TYPE FOR SALE


                        If structY.Dr!ENTFLAG = 2 And structY.Dr!INVCTYPESTR.ToString = "S" Then          'RETURN ENTRY OUTWARD
                            ' On a return, INVCTYPE holds the SRNO of another GSALE row, and that
                            ' row's INVCTYPE is looked up. An IINVCTYPE from 1 to 14 overrides it:
                            ' IINVCTYPE 6 gives 6, while 0 or 15 keeps the looked-up type. A
                            ' DBNull IINVCTYPE throws into the empty Catch, which also keeps the
                            ' lookup.
                            InvctypeAdd = Tool.GetValue(structY.Con, "SELECT INVCTYPE FROM GSALE WHERE SRNO = " & structY.Dr!INVCTYPE, True)
                            'CHECK FOR GOODS OR SERVICES RETURN
                            Try
                                If ((structY.Dr!IINVCTYPE > 0) And (structY.Dr!IINVCTYPE < 15)) Then InvctypeAdd = structY.Dr!IINVCTYPE

                            Catch
                            End Try
                            ' Sale returns in GSALE go in with the same 1 as ordinary sales,
                            ' whereas sale returns found in GPURCH go in with -1.
                            CalOutwardArr(InvctypeAdd, 1)
                        Else
                            CalOutwardArr(structY.Dr!INVCTYPE, 1)
                        End If
                    ElseIf CheckMonth(md) And structY.Dr!ENTFLAG = 2 And (structY.Dr!INVCTYPESTR.ToString = "P" Or structY.Dr!INVCTYPESTR.ToString = "E") Then
                        Adv13Flg = False
                        ' ICATEGORY 2 sends this purchase-side return through CalInwardArr with
                        ' -1. Otherwise, GOODSYN 1 takes IGST, CGST, SGST and CESS straight off
                        ' ITCOther slots 1 to 4, and the remaining rows go through
                        ' SetITCAvailable(-1).
                        Adv13Flg = IIf(Val(structY.Dr!ICATEGORY.ToString) = 2, True, False)
                        If Adv13Flg = True Then
                            CalInwardArr(-1)   'RETURN ENTRY FOR DEBIT NOTE
                        Else
                            ' The empty Catch means a DBNull tax column partway through leaves the
                            ' slots already subtracted changed.
                            Try


                                If structY.Dr!GOODSYN = 1 Then

                                    ITCOther(1) -= structY.Dr!IGST
                                    ITCOther(2) -= structY.Dr!CGST
                                    ITCOther(3) -= structY.Dr!SGST
                                    ITCOther(4) -= structY.Dr!CESS
                                Else
                                    SetITCAvailable(-1)
                                End If


                            Catch
                            End Try
                        End If
                    End If
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
            End While
        Catch
            MsgBox(Err.Description)
        Finally
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try

        Try
            ' Only received advances are read. Each one in the period adds AMOUNT, IAMT, CAMT,
            ' SAMT and CSAMT to OUTOtherArr slots 1 to 5, in that order.
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GADVANCE WHERE ENTFLAG = " & ValriLio.GAdvance.ENTADVANCE_RECEIVED & " ORDER BY DOCDATE,DOCNO", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            While structY.Dr.Read
                ' A failing row is skipped with no message, unlike in the sale loop.
                Try
                    md = GetMon(structY.Dr!DOCDATE, True)
                    isEnter = Me.CheckMonth(md)
                    If isEnter = True Then
                        Me.OUTOtherArr(1) = Me.OUTOtherArr(1) + structY.Dr!AMOUNT
                        Me.OUTOtherArr(2) = Me.OUTOtherArr(2) + structY.Dr!IAMT
                        Me.OUTOtherArr(3) = Me.OUTOtherArr(3) + structY.Dr!CAMT
                        Me.OUTOtherArr(4) = Me.OUTOtherArr(4) + structY.Dr!SAMT
                        Me.OUTOtherArr(5) = Me.OUTOtherArr(5) + structY.Dr!CSAMT
                    End If

                Catch
                End Try
            End While
        Catch
            MsgBox(Err.Description)
        Finally
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try

        Try
            ' This query and every section after it sit in one Try. An error opening or reading
            ' GPURCH jumps to the last Catch and also skips the expenditure, bank and cash
            ' sections. This reader is disposed after its loop rather than in a Finally.
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            Dim invtype As Integer = 0
            While structY.Dr.Read
                Dim goods As Boolean
                Try

                    goods = IIf(GetValue(structY.Con, "SELECT CATEGORY FROM GSALE WHERE SRNO = " & structY.Dr!INVCTYPE, True), True, False)

                    md = GetMon(structY.Dr!date, True)
                    ' Entered rows are ordinary purchases (ENTFLAG 1) and purchase or expense
                    ' returns (ENTFLAG 2 with INVCTYPESTR "P" or "E").
                    isEnter = IIf(CheckMonth(md) And (structY.Dr!ENTFLAG = 1 Or (structY.Dr!ENTFLAG = 2 And (structY.Dr!INVCTYPESTR.ToString = "P" Or structY.Dr!INVCTYPESTR.ToString = "E"))), True, False)
                    If isEnter = True Then
                        If structY.Dr!CATEGORY = 2 Then
                            CalInwardArr(1) 'REVERSE CHRGE
                        End If

                        invtype = structY.Dr!INVCTYPE
                        If structY.Dr!ENTFLAG = 2 Then          'RETURN ENTRY
                            Try
                                ' The same 1 to 14 override as in the sale loop. A DBNull or
                                ' missing IINVCTYPE keeps INVCTYPE.
                                If ((structY.Dr!IINVCTYPE > 0) And (structY.Dr!IINVCTYPE < 15)) Then
                                    invtype = structY.Dr!IINVCTYPE
                                End If
                            Catch
                            End Try

                        End If
                        Try
                            ' Type 6 adds GetAddLessTaxable to the non-GST total, and types 2 or 5
                            ' add it to the nil total, both at index BTYPE. Because Or does not
                            ' short-circuit, the PARTY lookup on structC.Con runs for every type
                            ' other than 6, and a GREGID of 4 also counts as nil. For example,
                            ' invtype 3 with GREGID 4 is nil, while invtype 3 with GREGID 1 adds
                            ' to neither total.
                            If invtype = 6 Then
                                TotNonGSTArr(structY.Dr!BTYPE) += CDbl(GetAddLessTaxable())
                            ElseIf invtype = 2 Or invtype = 5 Or GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & structY.Dr!PARTY, True) = 4 Then
                                TotNilGSTArr(structY.Dr!BTYPE) += CDbl(GetAddLessTaxable())
                            End If
                        Catch
                        End Try


                    ElseIf CheckMonth(md) And structY.Dr!ENTFLAG = 2 And structY.Dr!INVCTYPESTR.ToString = "S" Then          'RETURN ENTRY OUTWARD
                        Dim retInvctype As Integer = 0
                        ' A sale return kept in GPURCH resolves its type the same way as in the
                        ' sale loop, but is passed -1.
                        retInvctype = GetValue(structY.Con, "SELECT INVCTYPE FROM GSALE WHERE SRNO = " & structY.Dr!INVCTYPE, True)
                        'CHECK FOR GOODS OR SERVICES RETURN
                        Try
                            If ((structY.Dr!IINVCTYPE > 0) And (structY.Dr!IINVCTYPE < 15)) Then retInvctype = structY.Dr!IINVCTYPE
                        Catch
                        End Try
                        CalOutwardArr(retInvctype, -1)
                    End If
                    ' This is the same condition as isEnter above. Every ordinary purchase and
                    ' every P or E return also goes through SetITCAvailable(1), after the
                    ' reverse-charge and nil or non-GST steps.
                    If CheckMonth(md) Then
                        If structY.Dr!ENTFLAG = 1 Then
                            SetITCAvailable(1)
                        ElseIf structY.Dr!ENTFLAG = 2 And (structY.Dr!INVCTYPESTR.ToString = "P" Or structY.Dr!INVCTYPESTR.ToString = "E") Then

                            SetITCAvailable(1)
                        End If

                    End If
                Catch
                End Try
            End While

            DisposeCmd(structY.Cmd, structY.Dr, Nothing)

            Try

                ' Every expenditure row is read; there is no cancel filter here.
                structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GEXPENDITURE ORDER BY DOCDATE,DOCNO", structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                Dim NatureVal As Double
                While structY.Dr.Read
                    Try
                        md = GetMon(structY.Dr!DOCDATE, True)
                        isEnter = CheckMonth(md)
                        If isEnter = True Then
                            Try
                                ' EXTYPE 1 or 3 counts as nil and EXTYPE 2 as non-GST, at index
                                ' BTYPE, and Continue While skips the ITC and reverse-charge steps
                                ' for those rows. Any other EXTYPE, or an error thrown in this
                                ' check, goes on to those steps.
                                If structY.Dr!EXTYPE = 1 Or structY.Dr!EXTYPE = 3 Then
                                    TotNilGSTArr(structY.Dr!BTYPE) += CDbl(structY.Dr!AMOUNT)
                                    Continue While
                                ElseIf structY.Dr!EXTYPE = 2 Then
                                    TotNonGSTArr(structY.Dr!BTYPE) += CDbl(structY.Dr!AMOUNT)
                                    Continue While
                                End If
                            Catch
                            End Try

                            ' Val turns a blank ITCVAL into 0, so such a row is handled as 3 or
                            ' less. ITCVAL 4 is ineligible, and values above 4 reach no ITC array
                            ' but still reach the reverse-charge step. For example, ITCVAL 2 with
                            ' CATEGORY 2 adds the four taxes to ITCRevCharge.
                            NatureVal = Val(structY.Dr!ITCVAL.ToString)

                            If NatureVal = 4 Then
                                ITCIneligible(1) += structY.Dr!IAMT
                                ITCIneligible(2) += structY.Dr!CAMT
                                ITCIneligible(3) += structY.Dr!SAMT
                                ITCIneligible(4) += structY.Dr!CSAMT
                            ElseIf NatureVal <= 3 Then
                                If structY.Dr!CATEGORY = 2 Then
                                    ITCRevCharge(1) += structY.Dr!IAMT
                                    ITCRevCharge(2) += structY.Dr!CAMT
                                    ITCRevCharge(3) += structY.Dr!SAMT
                                    ITCRevCharge(4) += structY.Dr!CSAMT

                                Else
                                    ITCOther(1) += structY.Dr!IAMT
                                    ITCOther(2) += structY.Dr!CAMT
                                    ITCOther(3) += structY.Dr!SAMT
                                    ITCOther(4) += structY.Dr!CSAMT
                                End If
                            End If
                            ' Reverse-charge expenses also add their amount and taxes to
                            ' INRevChrArr slots 1 to 5, whatever ITCVAL was.
                            If structY.Dr!CATEGORY = 2 Then

                                INRevChrArr(1) += structY.Dr!AMOUNT
                                INRevChrArr(2) += structY.Dr!IAMT
                                INRevChrArr(3) += structY.Dr!CAMT
                                INRevChrArr(4) += structY.Dr!SAMT
                                INRevChrArr(5) += structY.Dr!CSAMT
                            End If
                        End If

                    Catch
                    End Try

                End While
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            Finally
                DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            End Try

            Dim typ As Integer = 0
            Try
                ' Only book rows with EXTYPE above 0 are read.
                structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM BBOOK WHERE EXTYPE >0 ORDER BY DATE", structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                While structY.Dr.Read

                    Try
                        md = GetMon(structY.Dr!date, True)
                        isEnter = CheckMonth(md)

                        If isEnter = True Then
                            Try
                                ' BTYPE is shifted by one here, unlike in the purchase and
                                ' expenditure loops, so BTYPE 0 adds at index 1 of TotNilGSTArr or
                                ' TotNonGSTArr.
                                typ = structY.Dr!BTYPE + 1
                                ' Rows flagged BPAYSLIP_CRECEIVED add PAMOUNT to slot 1 of the
                                ' outward non-GST or nil/exempt array. Every other flag is handled
                                ' as inward, where EXTYPE 4 also counts as nil.
                                If structY.Dr!FLG = Transactions.BPAYSLIP_CRECEIVED Then
                                    If structY.Dr!EXTYPE = 2 Then
                                        OUTNonGSTArr(1) += structY.Dr!PAMOUNT
                                    ElseIf structY.Dr!EXTYPE = 1 Or structY.Dr!EXTYPE = 3 Then
                                        OUTNilExmtRatedArr(1) += structY.Dr!PAMOUNT
                                    End If

                                Else
                                    If structY.Dr!EXTYPE = 1 Or structY.Dr!EXTYPE = 3 Or structY.Dr!EXTYPE = 4 Then
                                        TotNilGSTArr(typ) += structY.Dr!PAMOUNT
                                    ElseIf structY.Dr!EXTYPE = 2 Then
                                        TotNonGSTArr(typ) += structY.Dr!PAMOUNT
                                    End If
                                End If
                            Catch
                            End Try


                        End If

                    Catch
                    End Try
                End While
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            Finally
                DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            End Try

            Try
                structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM CBOOK WHERE EXTYPE>0 ORDER BY DATE", structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                While structY.Dr.Read
                    Try
                        md = GetMon(structY.Dr!date, True)
                        isEnter = CheckMonth(md)
                        If isEnter = True Then
                            Try
                                typ = structY.Dr!BTYPE + 1
                                ' This matches the bank book loop, except that only BCHEQUE_CPAID
                                ' rows count as inward; rows with any other flag add nothing.
                                If structY.Dr!FLG = Transactions.BPAYSLIP_CRECEIVED Then
                                    If structY.Dr!EXTYPE = 2 Then
                                        OUTNonGSTArr(1) += structY.Dr!PAMOUNT
                                    ElseIf structY.Dr!EXTYPE = 1 Or structY.Dr!EXTYPE = 3 Then
                                        OUTNilExmtRatedArr(1) += structY.Dr!PAMOUNT
                                    End If
                                ElseIf structY.Dr!FLG = Transactions.BCHEQUE_CPAID Then
                                    If structY.Dr!EXTYPE = 1 Or structY.Dr!EXTYPE = 3 Or structY.Dr!EXTYPE = 4 Then
                                        TotNilGSTArr(typ) += structY.Dr!PAMOUNT
                                    ElseIf structY.Dr!EXTYPE = 2 Then
                                        TotNonGSTArr(typ) += structY.Dr!PAMOUNT
                                    End If

                                End If
                            Catch
                            End Try

                        End If
                    Catch
                    End Try

                End While
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            Finally
                DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            End Try


        Catch
            MsgBox(Err.Description)
        End Try

    End Sub
End Class
End Namespace
