' Builds the HTML text of a GST purchase and sales register of goods, one block per goods item,
' and leaves it in filestr. SpecPrnPagSRegs fills header placeholders in a template read from
' disk, turns the form's check boxes and radio buttons into SQL filters, then reads the chosen
' Ggoods rows by name and each item's ggooddet movements by date. GetPrintFlag decides whether a
' movement is printed as a row; if not, and PDate sorts before Dt(1), its quantity and value are
' folded into an opening balance. That balance is printed as an "o/p" row ahead of the next
' printed row or at the end of the item, and each block closes with a totals row.
Option Explicit On
Imports Microsoft.Office.Interop
Imports mySWTOOL.melraRel.ToolModule
Namespace ValriLio
Partial Public Class GSTKREG
    Inherits System.Windows.Forms.Form

    Private Function SpecPrnPagSRegs(ByVal Handle, ByVal MArr, ByVal PArr, ByVal Dt, ByVal RType)
        Dim RetVal As Integer
        Dim i As Integer, Inarr As New ArrayList
        crow = 0
        Page = 1
        Dim Flag As Object
        Dim GrpHead As Object = False
        filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GSTKPSGOODS.Html")
        Dim rows As New ArrayList, GrpRows As New ArrayList
        ' Arr holds the ten cells of one printed row; DArr and ArrSt are one slot longer than Arr
        ' and ArrS, because slot 0 carries the row list and slots 1 onward carry the placeholder
        ' names.
        Dim Arr(9), ArrS(1), DArr(), ArrSt()
        ReDim DArr(Arr.Length)
        ReDim ArrSt(ArrS.Length)
        Dim PDate As String = "", PGroup As String = "", PCODE As String = ""
        ArrSt(1) = "?gn?"
        ArrSt(2) = "?gc?"
        DArr(1) = "?ty?"
        DArr(2) = "?dt?"
        DArr(3) = "?party?"
        DArr(4) = "?pgno?"
        DArr(5) = "?ino?" : DArr(6) = "?pqt?" : DArr(7) = "?sqt?"
        DArr(8) = "?rt?" : DArr(9) = "?pamt?" : DArr(10) = "?samt?"
        GPSREG.SetReportHead(Inarr, "GST PURCHASE & SALES OF GOODS/ITEMS", False, "")
        ' The period text shows "From" and "to" parts only for the dates that are non-empty in Dt.
        Inarr.Add(New Object() {"?frdate?", IIf(Dt(1) <> "", "From " & DtFrom.Text, "") & IIf(Dt(2) <> "", " to " & DtTo.Text, "")})
        ' Flag(1) to Flag(4) are the per-item running totals of inward quantity, outward quantity,
        ' inward value and outward value, and are reset for each goods item.
        Flag = New Object(4) {}
        Call afill(Flag, 0, 0)
        ' The header placeholders are replaced before the PSREC section is cut out, so the
        ' per-item section is rendered later on its own.
        filestr = PrintReportArr(Inarr, filestr)
        Dim SDarr()
        Dim LastRec As String = ""
        SDarr = GetHtmTableInfo("<PSREC>", "</PSREC>", filestr)
        Dim GSTFlag As String = ""
        ' Each ticked box adds one OR term. With Purchase and Sales ticked the text is "FLAG =
        ' BILL_IN OR FLAG = BILL_OUT", and the detail query wraps it in parentheses.
        If ChkPurc.Checked Then GSTFlag += "FLAG = " & BILL_IN
        If ChkSal.Checked Then GSTFlag += IIf(GSTFlag.Trim = "", "", " OR ") & "FLAG = " & BILL_OUT
        ' Debit and credit notes share the two return flags and are told apart only by TYPE:
        ' outward for a debit note, inward for a credit note.
        If ChkDNote.Checked Then GSTFlag += IIf(GSTFlag.Trim = "", "", " OR ") & "((FLAG = " & RET_SALE & " OR FLAG = " & RET_PURC & ") AND TYPE =" & G_OUT & ")"
        If ChkCNote.Checked Then GSTFlag += IIf(GSTFlag.Trim = "", "", " OR ") & "((FLAG = " & RET_SALE & " OR FLAG = " & RET_PURC & ") AND TYPE =" & G_IN & ")"
        If ChkDChal.Checked Then GSTFlag += IIf(GSTFlag.Trim = "", "", " OR ") & "FLAG = " & CHALL_OUT
        If ChkJIn.Checked Then GSTFlag += IIf(GSTFlag.Trim = "", "", " OR ") & "FLAG = " & JOB_IN
        If ChkJOut.Checked Then GSTFlag += IIf(GSTFlag.Trim = "", "", " OR ") & "FLAG = " & JOB_OUT
        If ChkProd.Checked Then GSTFlag += IIf(GSTFlag.Trim = "", "", " OR ") & "FLAG = " & PROD_IN
        If ChkCons.Checked Then GSTFlag += IIf(GSTFlag.Trim = "", "", " OR ") & "FLAG = " & PROD_OUT
        If ChkOthIN.Checked Then GSTFlag += IIf(GSTFlag.Trim = "", "", " OR ") & "FLAG = " & OTH_IN
        If ChkOthOUT.Checked Then GSTFlag += IIf(GSTFlag.Trim = "", "", " OR ") & "FLAG = " & OTH_OUT
        If ChkOP.Checked Then GSTFlag += IIf(GSTFlag.Trim = "", "", " OR ") & "FLAG = " & OPEN_IN
        Dim GrpState As Boolean
        GrpState = ChkGroup.Checked
        Dim SqlQuery As String = ""
        Try
            If RdAll.Checked = False Then
                ' MArr(0) is skipped, so {x, 5, 9} gives " WHERE SRNO IN(5,9)". Any error while
                ' building this part is swallowed by the empty Catch.
                If (MArr.Length > 1) Then
                    SqlQuery = " WHERE SRNO IN("
                    For i = 1 To MArr.Length - 1 : SqlQuery += (IIf(i = 1, "", ",") & MArr(i)) : Next : SqlQuery += ")"
                End If
            End If
        Catch
        End Try
        If RdSelGrp.Checked Then
            ' HelpIDArr is read from index 1, like MArr, and the group filter joins the SRNO
            ' filter with AND when one is already present.
            If TxtGroup.HelpIDArr.Length > 1 Then
                SqlQuery += IIf(SqlQuery.Trim = "", " WHERE ", " AND ") & "GGROUP IN("
                For i = 1 To TxtGroup.HelpIDArr.Length - 1
                    SqlQuery += IIf(i = 1, "", ",") & TxtGroup.HelpIDArr(i).ToString
                Next : SqlQuery += ")"
            End If
        End If
        If RdAll.Checked = False Then
            ' GTYPE is 1 when RdSr is checked and 0 otherwise. This filter applies only when RdAll
            ' is not checked.
            SqlQuery += IIf(SqlQuery.Trim <> "", " AND ", " WHERE ") & "GTYPE=" & IIf(RdSr.Checked, 1, 0)
        End If
        Cmd = New OleDb.OleDbCommand("SELECT * FROM Ggoods " & SqlQuery & " ORDER BY NAME", structC.Con)
        Dr = Cmd.ExecuteReader
        Dim GQtyD As Integer, GRateD As Integer
        Try
        While Dr.Read
            Dim bal() As Double
            Dim PRate As Double
            Dim PrnAcc As Integer
            Dim DbBal As Integer
            GrpHead = False
            Call afill(Flag, 0, 0)
            PDate = "" : PGroup = ""
            Inarr = New ArrayList
            ' With no box ticked, no flag filter is applied and rows are ordered by date, then by
            ' type.
            If GSTFlag.Trim <> "" Then
                structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM ggooddet WHERE Goods = " & Dr("srno") & " AND (" & GSTFlag & ") ORDER BY [DATE]", structY.Con)
            Else
                structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM ggooddet WHERE Goods = " & Dr("srno") & " ORDER BY [DATE],[TYPE]", structY.Con)
            End If
            structY.Dr = structY.Cmd.ExecuteReader
            ' The first row is read here so that HasRows can be checked and the header built. The
            ' Do loop below processes this current row before calling Read again, so the row is
            ' not skipped.
            structY.Dr.Read()
            If structY.Dr.HasRows Then
                ' The quantity and rate decimal counts come from the item's own GGOODS record and
                ' drive every Transform picture in this block.
                GQtyD = GetValue(structC.Con, "SELECT QTYDEC FROM GGOODS WHERE SRNO = " & structY.Dr("Goods"), False)
                GRateD = GetValue(structC.Con, "SELECT RATEDEC FROM GGOODS WHERE SRNO = " & structY.Dr("Goods"), False)
                If Not GrpHead Then
                    ArrS = New Object(1) {}
                    ArrS(0) = structY.Dr("GName").ToString.Trim
                    If structY.Dr("GCode") <> "" Then
                        ArrS(1) = " [" & AllTrim(structY.Dr("GCode")) & "]"
                    Else : ArrS(1) = ""
                    End If
                    Try
                        ' The group name is appended only when the setup requires groups and
                        ' GGROUP is positive; any lookup error leaves the plain name.
                        If GstTool.GSetupArr(GstTool.GGROUPREQ) = "Y" Then
                            If structY.Dr("GGROUP") > 0 Then ArrS(0) += " (" & GetValue(structC.Con, "SELECT GNAME FROM GGROUP WHERE SRNO = " & structY.Dr("GGROUP"), True) & ")"
                        End If
                    Catch
                    End Try
                    GrpRows.Add(ArrS)
                    ArrSt(0) = GrpRows
                    ' ArrSt is cloned, and GrpRows is replaced right after, so this header entry
                    ' keeps its own one-element list.
                    Inarr.Add(New Object() {"GDREC1", ArrSt.Clone})
                    GrpRows = New ArrayList
                    GrpHead = True
                End If
                bal = New Double(4) {}
                Do
                    Try
                        If GetPrintFlag(PDate, Dt, PArr, PGroup, PCODE) Then
                            If Not bal(1) = 0 Or Not bal(3) = 0 Then
                                ' ReDim without Preserve makes a new ten-cell array. This matters
                                ' because rows stores references, so reusing one array would
                                ' overwrite rows already added.
                                ReDim Arr(Arr.Length - 1)
                                Arr(0) = "o/p "
                                If Val(Dt(1)) > 0 Then Arr(1) = SetDateInShowFormat(Dt(1)) Else Arr(1) = SetDateInShowFormat(PDate)
                                Arr(2) = Padr(PGroup, 26, " ")
                                Arr(3) = Padr(PCODE, 15, " ")
                                Arr(4) = ""
                                Arr(5) = Transform(bal(1), "999999." & Replicate("9", GQtyD))
                                Arr(6) = Transform(bal(3), "999999." & Replicate("9", GQtyD))
                                ' The opening rate is the net value over the net quantity. For in
                                ' 10 @ 5 (value 50) and out 4 @ 6 (value 24), the rate is 26 / 6 =
                                ' 4.3333; with zero net quantity the cell is left blank.
                                Arr(7) = If(bal(1) - bal(3) <> 0, Transform((bal(2) - bal(4)) / (bal(1) - bal(3)), "99999999.9999").Trim, "")
                                Arr(8) = Transform(bal(2), "9999999999.99")
                                Arr(9) = Transform(bal(4), "9999999999.99")
                                rows.Add(Arr)
                                ' The flushed opening amounts go into the item totals and bal is
                                ' cleared, so they are counted only once.
                                Flag(1) += bal(1) : Flag(2) += bal(3) : Flag(3) += bal(2) : Flag(4) += bal(4)
                                bal = New Double(4) {}
                            End If
                            ReDim Arr(Arr.Length - 1)
                            ' Inward labels are "o/p ", SRet, Jin, Prod, Oin, or Purc by default;
                            ' outward labels are PRet, Jout, Chal, Cons, Oout, or Sale by default.
                            Arr(0) = IIf(structY.Dr("Type") = G_IN, IIf(structY.Dr("Flag") = OPEN_IN, "o/p ", IIf(structY.Dr("Flag") = RET_SALE, "SRet", IIf(structY.Dr("Flag") = JOB_IN, "Jin", IIf(structY.Dr("Flag") = PROD_IN, "Prod", IIf(structY.Dr("Flag") = OTH_IN, "Oin", "Purc"))))), IIf(structY.Dr("Flag") = RET_PURC, "PRet", IIf(structY.Dr("Flag") = JOB_OUT, "Jout", IIf(structY.Dr("Flag") = CHALL_OUT, "Chal", IIf(structY.Dr("Flag") = PROD_OUT, "Cons", IIf(structY.Dr("Flag") = OTH_OUT, "Oout", "Sale"))))))
                            PRate = structY.Dr("Rate")
                            Try
                                ' For bills whose trading account has type T_JOBEXPENSE, the label
                                ' becomes JExp or JInv and the JGRate column replaces Rate. A
                                ' lookup error keeps the plain label and rate.
                                If structY.Dr("Flag") = BILL_IN Or structY.Dr("Flag") = BILL_OUT Then
                                    PrnAcc = GetValue(structY.Con, "SELECT TRADACC FROM " & IIf(structY.Dr("Flag") = BILL_OUT, "GSALE", "GPURCH") & " WHERE SRNO = " & structY.Dr("SLINK"), True)
                                    DbBal = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO = " & PrnAcc, True)
                                    If DbBal = T_JOBEXPENSE Then
                                        Arr(0) = "J" & IIf(structY.Dr("Flag") = BILL_OUT, "Exp", "Inv")
                                        PRate = structY.Dr("JGRate")
                                    End If
                                End If
                            Catch
                            End Try
                            Arr(1) = SetDateInShowFormat(PDate) : Arr(2) = Padr(PGroup, 26, " ") : Arr(3) = Padr(PCODE, 15, " ") : Arr(4) = ""
                            If structY.Dr("Type") = G_IN Then
                                Arr(5) = Transform(structY.Dr("Qty"), "999999." & Replicate("9", GQtyD)) : Arr(6) = ""
                                Flag(1) += structY.Dr("Qty")
                            Else
                                Arr(5) = "" : Arr(6) = Transform(structY.Dr("Qty"), "999999." & Replicate("9", GQtyD))
                                Flag(2) += structY.Dr("Qty")
                            End If
                            ' The rate uses the item's rate decimals, or 2 when GRateD is zero.
                            Arr(7) = Transform(PRate, "99999999." & Replicate("9", IIf(GRateD > 0, GRateD, 2)))
                            ' Outward movements fill the value-out column and Flag(4); everything
                            ' else fills the value-in column and Flag(3).
                            If structY.Dr("Type") = G_OUT Then
                                Arr(8) = "" : Arr(9) = Transform(structY.Dr("Qty") * PRate, "9999999999.99")
                                Flag(4) += structY.Dr("Qty") * PRate
                            Else : Arr(8) = Transform(structY.Dr("Qty") * PRate, "9999999999.99") : Arr(9) = ""
                                Flag(3) += structY.Dr("Qty") * PRate
                            End If
                            rows.Add(Arr)
                        Else
                            ' Rows that are not printed add to the opening balance only when PDate
                            ' sorts before Dt(1). Rows on or after it are dropped, and this string
                            ' comparison assumes both values share a sortable format.
                            If PDate < Dt(1) Then
                                If structY.Dr("type") = G_IN Then
                                    ' The opening value always uses the Rate column, even for
                                    ' bills that use JGRate when printed.
                                    bal(1) += structY.Dr("Qty") : bal(2) += structY.Dr("Qty") * structY.Dr("rate")
                                Else
                                    bal(3) += structY.Dr("Qty") : bal(4) += structY.Dr("Qty") * structY.Dr("rate")
                                End If
                            End If
                        End If
                    Catch Ex As Exception
                        ' An error on one movement shows a message and the loop moves on to the
                        ' next row.
                        MsgBox(Err.Description, vbCritical)
                    End Try
                Loop Until Not structY.Dr.Read
                If GrpHead Then
                    ' If only pre-period movements were read, the opening balance is printed here,
                    ' after the loop, instead of before a later row.
                    If Not bal(1) = 0 Or Not bal(3) = 0 Then
                        ReDim Arr(Arr.Length - 1)
                        Arr(0) = "o/p "
                        If Val(Dt(1)) > 0 Then Arr(1) = SetDateInShowFormat(Dt(1)) Else Arr(1) = SetDateInShowFormat(PDate)
                        Arr(2) = Padr(PGroup, 26, " ")
                        Arr(3) = Padr(PCODE, 15, " ")
                        Arr(4) = ""
                        Arr(5) = Transform(bal(1), "999999." & Replicate("9", GQtyD))
                        Arr(6) = Transform(bal(3), "999999." & Replicate("9", GQtyD))
                        Arr(7) = If(bal(1) - bal(3) <> 0, Transform((bal(2) - bal(4)) / (bal(1) - bal(3)), "99999999.9999").Trim, "")
                        Arr(8) = Transform(bal(2), "9999999999.99")
                        Arr(9) = Transform(bal(4), "9999999999.99")
                        rows.Add(Arr)
                        Flag(1) += bal(1) : Flag(2) += bal(3) : Flag(3) += bal(2) : Flag(4) += bal(4)
                        bal = New Double(4) {}
                    End If
                    ReDim Arr(Arr.Length - 1)
                    ' The balance quantity is total in minus total out, with flushed opening
                    ' amounts included. For example, in 12 and out 5 gives 7.000.
                    Arr(0) = "" : Arr(1) = "" : Arr(2) = "<b>Balance Qty : " & Padr(AllTrim(Transform(Flag(1) - Flag(2), "99999999.999")), 12, " ") & "</b>" : Arr(3) = "" : Arr(4) = ""
                    Arr(5) = Transform(Flag(1), "99999999.999") : Arr(6) = Transform(Flag(2), "99999999.999") : Arr(7) = ""
                    Arr(8) = Transform(Flag(3), "9999999999.99") : Arr(9) = Transform(Flag(4), "9999999999.99")
                    rows.Add(Arr)
                End If
                ' DArr is cloned, so this item keeps its own rows list when DArr(0) is set again
                ' for the next item.
                DArr(0) = rows : Inarr.Add(New Object() {"PSREC1", DArr.Clone})
                rows = New ArrayList
                ' Each item's header and rows are rendered through the SDarr(1) section, and items
                ' are joined with <br>.
                LastRec = LastRec + IIf(LastRec.Trim = "", "", "<br>") + PrintReportArr(Inarr, SDarr(1))
            End If
            ' The detail reader is disposed for each item so that structY can open a new one for
            ' the next goods row.
            Call DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End While
        Finally
        Call DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Call DisposeCmd(Cmd, Dr, Nothing)
        End Try
        ' The rendered item blocks are placed between SDarr(2) and SDarr(3) to make the final
        ' report text.
        filestr = SDarr(2) & LastRec & SDarr(3)
        Return RetVal
    End Function


End Class
End Namespace
