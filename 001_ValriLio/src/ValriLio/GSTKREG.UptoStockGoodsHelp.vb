' Handles the goods and party pickers of a stock register form and works out stock figures for one
' item. The stock functions each return a five-slot array: opening in slot 1, inward in 2, outward
' in 3, and closing (opening plus inward minus outward) in 4; slot 0 is unused. GetUptoStock
' either reads yearly totals from a reader or sums movement rows within the dates in Dt(1) and
' Dt(2). The two order functions spread a pending order quantity over movement rows, write each
' row's remaining balance back with an UPDATE, and collect report rows. PartyGoodsWiseOrderDetail
' turns those rows into report text and then clears the caller's buffers.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GSTKREG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dr is also read by GetUptoStock in the yearly branch, next to the reader passed in.
    ''' </summary>
    Private Cmd As OleDbCommand : Private Dr As OleDbDataReader
    Private Sub RdSingleP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdPSSel.CheckedChanged, RdPSAll.CheckedChanged
        ' The party name box and its help button are usable only while the select-party option is
        ' checked.
        TxtPartyNm.Enabled = RdPSSel.Checked : BtnPartyHelp.Enabled = RdPSSel.Checked
    End Sub

    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        Dim cnt As Integer
        For cnt = 0 To DgParty.RowCount - 1
            ' A row that cannot be made visible is skipped and does not stop the loop.
            Try : DgParty.Rows(cnt).Visible = True : Catch : End Try
        Next
    End Sub
    Private Sub ChkSelAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkSelAll.CheckedChanged
        Dim cnt As Integer
        For cnt = 0 To DgParty.RowCount - 1
            DgParty.Item(DgPTick.Name, cnt).Value = ChkSelAll.Checked
        Next
    End Sub

    ''' <summary>
    ''' Key handling for these option buttons is passed to ContKyDwn with only the key code.
    ''' </summary>
    Private Sub RdAll_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdAll.KeyDown, RdPSSel.KeyDown, RdPSAll.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Dt(1) is the from date and Dt(2) the to date; a value of 0 means that bound is open. Errors
    ''' are shown in a message box, and the array is still returned with whatever was added before
    ''' the error.
    ''' </summary>
    Function GetUptoStock(ByVal xGdr As OleDbDataReader, ByVal Dt As Object()) As Double()
        Dim RSArr(4) As Double
        Try
            If RdAnnaul.Checked = True Then
                ' With the yearly option checked, the figures come straight from the reader's
                ' columns: inward adds purchase, sales return, job-work in, challan in, production
                ' and other in.
                RSArr(1) = xGdr("OpBal") : RSArr(2) = xGdr("Purchase") + xGdr("SRet") + xGdr("JWIN") + xGdr("CHIN") + xGdr("PROD") + Dr("OTIN")
                RSArr(3) = xGdr("Sale") + xGdr("PRet") + xGdr("JWOUT") + xGdr("CHOUT") + xGdr("CONS") + Dr("OTOUT")
            Else
                ' Rows are sorted by date, so the loop below can stop at the first row after the
                ' to date.
                Dim xToDt As String = "" : structY.Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE GOODS = " & xGdr("SRNO") & " ORDER BY DATE,FLAG", structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                Try
                While structY.Dr.Read
                    xToDt = Val(structY.Dr("DATE").ToString)
                    ' With no from date, only rows flagged as opening count as opening. With a
                    ' from date, every row dated before it counts, added when inward and
                    ' subtracted otherwise.
                    If (Val(Dt(1)) = 0 And structY.Dr("FLAG") = OPEN_IN) Or (Val(Dt(1)) > 0 And xToDt < Val(Dt(1))) Then
                        If structY.Dr("Type") = G_IN Then RSArr(1) += structY.Dr("QTY") Else RSArr(1) -= structY.Dr("QTY")
                    ElseIf Val(Dt(2)) = 0 Or xToDt <= Val(Dt(2)) Then
                        ' An opening-flagged row inside the range goes to slot 1, an inward row to
                        ' slot 2, and any other row to slot 3.
                        RSArr(IIf(structY.Dr("FLAG") = OPEN_IN, 1, IIf(structY.Dr("Type") = G_IN, 2, 3))) += structY.Dr("QTY")
                    Else : Exit While
                    End If
                End While
                Finally : DisposeCmd(structY.Cmd, structY.Dr) : End Try
            End If
        Catch : MsgBox(Err.Description) : End Try
        ' For example, opening 10, inward 5 and outward 3 give a closing figure of 14.
        RSArr(4) = RSArr(1) + RSArr(2) - RSArr(3) : Return RSArr
    End Function
    ''' <summary>
    ''' Returns an empty string when TransArr is empty. Otherwise it builds a header that maps
    ''' ?name? to ChkLastVal, plus a detail block from FieldArr with TransArr placed in slot 0. It
    ''' renders both through RBANKCASH.GetReportDetail, putting the layout and options from
    ''' TableInfo(1) and TableInfo(2) in place.
    ''' </summary>
    Private Function PartyGoodsWiseOrderDetail(ByRef TransArr As ArrayList, ByRef DataArr As ArrayList, ByVal FieldArr As Object, ByRef ChkLastVal As String, ByVal TableInfo As Object, ByVal RScope As Integer, ByRef pgArr As Double()) As String
        Dim xRetStr As String = ""
        If TransArr.Count > 0 Then
            Dim xTmpArr(1) As Object : xTmpArr(1) = "?name?"
            Dim xArr As New ArrayList : xArr.Add(ChkLastVal) : xTmpArr(0) = xArr
            DataArr.Add(New Object() {"DESC1", xTmpArr})
            ' FieldArr is cloned so that later changes to it, such as a new slot 0, do not change
            ' the block already queued.
            FieldArr(0) = TransArr : DataArr.Add(New Object() {"PSREC1", FieldArr.Clone})
            xRetStr += RBANKCASH.GetReportDetail(DataArr, TableInfo(1), "DESC1", "PSREC1", False, TableInfo(2))
            Try
                ' The quantity placeholders take pgArr slots 1, 2 and 3. A failed replace leaves
                ' the text unchanged.
                xRetStr = xRetStr.Replace("?toqty?", pgArr(1)) : xRetStr = xRetStr.Replace("?tdqty?", pgArr(2))
                xRetStr = xRetStr.Replace("?tpqty?", pgArr(3))
            Catch : End Try
            ' TransArr and DataArr are passed ByRef, so the caller gets new empty lists, ready for
            ' the next group.
            DataArr = New ArrayList : TransArr = New ArrayList : afill(pgArr, 0, 0)
        End If
        Return xRetStr
    End Function

    ''' <summary>
    ''' Spreads PendOrdQty over the item's movement rows in date, party and goods-name order.
    ''' xCondstr, when not blank, is added to the WHERE clause with AND. xTransArr is replaced by a
    ''' new list on every call.
    ''' </summary>
    Function GetUptoStockOrder(ByVal xGoodsId As Integer, ByVal Dt As Object(), ByVal PendOrdQty As Double, Optional ByVal xCondstr As String = "", Optional ByRef xTransArr As ArrayList = Nothing) As Double()
        Dim RSArr(4) As Double
        Try
            xTransArr = New ArrayList : Dim xToDt As String = ""
            Dim xPOQty As Double = 0
            Dim OCmd As New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE GOODS = " & xGoodsId & IIf(xCondstr.Trim <> "", " AND " & xCondstr, "") & " ORDER BY DATE,PARTYNM,GNAME", structY.Con)
            Dim ODR As OleDb.OleDbDataReader = OCmd.ExecuteReader, ArrRw() As Object
            Try
            While ODR.Read
                If PendOrdQty < 0 Then Exit While
                xToDt = Val(ODR("DATE").ToString)
                ' Because of the final Or, a row is taken when either date test passes or the to
                ' date allows it; the loop ends at the first row after a set to date.
                If (Val(Dt(1)) = 0 And ODR("FLAG") = OPEN_IN) Or (Val(Dt(1)) > 0 And xToDt < Val(Dt(1))) Or
                    Val(Dt(2)) = 0 Or xToDt <= Val(Dt(2)) Then
                    ' Each row gives the smaller of its open balance and the quantity still
                    ' pending. For example, with 12 pending and balances 5 then 10, the rows give
                    ' 5 and then 7, and every later row gives 0.
                    If PendOrdQty - ODR("PSORDFLAG") > 0 Then xPOQty = ODR("PSORDFLAG") Else xPOQty = PendOrdQty
                    RSArr(IIf(ODR("FLAG") = OPEN_IN, 1, IIf(ODR("Type") = G_IN, 2, 3))) += xPOQty : PendOrdQty -= xPOQty
                    ' The balance minus the allotted amount is written back for every row taken,
                    ' including rows where nothing was allotted.
                    DBQuery(structY.Con, "UPDATE GGOODDET SET PSORDFLAG=" & ODR("PSORDFLAG") - xPOQty & " WHERE SRNO=" & ODR("SRNO"), False, True, "")
                    If xPOQty > 0 Then
                        ' The report row holds display date, reference, the total and balance
                        ' text, the allotted quantity, and the balance left.
                        ArrRw = New Object() {SetDateInShowFormat(ODR("DATE").ToString), ODR("REFNO").ToString, "",
                        "QTY : Total : " & ODR("qty") & " Balance : " & ODR("PSORDFLAG"), "", xPOQty, ODR("PSORDFLAG") - xPOQty}
                        xTransArr.Add(ArrRw)
                    End If
                Else : Exit While
                End If
            End While
            Finally : DisposeCmd(OCmd, ODR) : End Try
        Catch : MsgBox(Err.Description) : End Try
        RSArr(4) = RSArr(1) + RSArr(2) - RSArr(3) : Return RSArr
    End Function
    ''' <summary>
    ''' Works the same way as GetUptoStockOrder, but reads from GOPORDER in order-date order. Its
    ''' report rows hold the balance before allotment in place of the text column.
    ''' </summary>
    Function GetUptoStockOrderOpening(ByVal xGoodsId As Integer, ByVal Dt As Object(), ByVal PendOrdQty As Double, Optional ByVal xCondstr As String = "", Optional ByRef xTransArr As ArrayList = Nothing) As Double()
        Dim RSArr(4) As Double
        Try
            xTransArr = New ArrayList : Dim xToDt As String = ""
            Dim xPOQty As Double = 0
            Dim OCmd As New OleDb.OleDbCommand("SELECT * FROM GOPORDER WHERE GOODS = " & xGoodsId & IIf(xCondstr.Trim <> "", " AND " & xCondstr, "") & " ORDER BY ORDDATE,PARTYNM,GNAME", structY.Con)
            Dim ODR As OleDb.OleDbDataReader = OCmd.ExecuteReader, ArrRw() As Object
            Try
            While ODR.Read
                If PendOrdQty < 0 Then Exit While
                xToDt = Val(ODR("DATE").ToString)
                If (Val(Dt(1)) = 0 And ODR("FLAG") = OPEN_IN) Or (Val(Dt(1)) > 0 And xToDt < Val(Dt(1))) Or
                    Val(Dt(2)) = 0 Or xToDt <= Val(Dt(2)) Then
                    ' The same rule applies: the smaller of the row balance and the quantity still
                    ' pending.
                    If PendOrdQty - ODR("PSORDFLAG") > 0 Then xPOQty = ODR("PSORDFLAG") Else xPOQty = PendOrdQty
                    RSArr(IIf(ODR("FLAG") = OPEN_IN, 1, IIf(ODR("Type") = G_IN, 2, 3))) += xPOQty : PendOrdQty -= xPOQty
                    DBQuery(structY.Con, "UPDATE GGOODDET SET PSORDFLAG=" & ODR("PSORDFLAG") - xPOQty & " WHERE SRNO=" & ODR("SRNO"), False, True, "")
                    If xPOQty > 0 Then
                        ArrRw = New Object() {SetDateInShowFormat(ODR("DATE").ToString), ODR("REFNO").ToString, "",
                        "", ODR("PSORDFLAG"), xPOQty, ODR("PSORDFLAG") - xPOQty}
                        xTransArr.Add(ArrRw)
                    End If
                Else : Exit While
                End If
            End While
            Finally : DisposeCmd(OCmd, ODR) : End Try
        Catch : MsgBox(Err.Description) : End Try
        RSArr(4) = RSArr(1) + RSArr(2) - RSArr(3) : Return RSArr
    End Function
    Private Sub CboOrdRepType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboOrdRepType.SelectedIndexChanged
        ' The page-break option is shown only for report types after the first.
        ChkPagebreak.Visible = IIf(CboOrdRepType.SelectedIndex > 0, True, False)
    End Sub
#Region " PnlGoods "
    Private Sub BtnGoodsHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGoodsHelp.Click
        ' HlpOpenFlag is set here so that when focus returns to TxtGoodsNm, its GotFocus handler
        ' does not open this panel again.
        HlpOpenFlag = True : PnlGoodsH.Visible = True : PnlGoodsH.BringToFront() : PnlGoods.Enabled = False
        If DgGoodsH.RowCount > 0 Then DgGoodsH(DgHGName.Name, 0).Selected = True
        DgGoodsH.Focus()
    End Sub

    Private Sub BtnGoodsBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGoodsBack.Click
        Dim RcUnCountG As Integer = 0 : Dim xGoods As String = ""
        For cnt As Integer = 0 To DgGoodsH.RowCount - 1
            ' Only the last ticked name is kept, because it is shown only when exactly one row is
            ' ticked.
            If CBool(DgGoodsH(DgGDMark.Name, cnt).Value) Then
                xGoods = DgGoodsH(DgHGName.Name, cnt).Value : RcUnCountG += 1
            End If
        Next
        If RcUnCountG > 1 Then
            TxtGoodsNm.Text = "Total Selected Records : " & RcUnCountG
        ElseIf RcUnCountG = 1 Then
            TxtGoodsNm.Text = xGoods
        Else
            TxtGoodsNm.Text = ""
        End If
        ' Closing the panel sends focus to TxtGoodsNm. Its GotFocus handler then finds HlpOpenFlag
        ' set and clears it.
        PnlGoodsH.Visible = False : PnlGoods.Enabled = True : TxtGoodsNm.Focus()
    End Sub
    Private Sub FillGoodsHelp()
        Try
            Dim CondStr As String = ""
            If RdGd.Checked Then
                ' The goods option limits the list to GTYPE 0 and the service option to GTYPE 1;
                ' with neither checked, no type filter applies.
                CondStr = " AND GTYPE=0"
            ElseIf RdSr.Checked Then
                CondStr = " AND GTYPE=1"
            End If
            If TxtGroup.Text.Trim <> "" Then
                ' The group filter uses the last entry of the group box's help values.
                CondStr += " AND GGROUP=" & TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1)
            End If
            ' An item is listed only if it starts in or before the current year and ends after it;
            ' a year of 0 means no limit on that side.
            FillGridData(structC.Con, "SELECT NAME,CCODE,GCODE,GSTRT,CESSRT,GTYPESTR,DETAIL,TYPE,UTYPE,SRNO " _
                         & "FROM GGOODS WHERE (STYEAR=0 OR STYEAR<=" & CurrYear & ") AND (NDYEAR=0 OR NDYEAR>" & CurrYear & ") " & CondStr & " ORDER BY NAME", DgGoodsH)
            ' With the setup flag at Y, every visible column except column 0 is hidden first. A
            ' column is shown again, at the position set in GoodsHelpColArr, only if an enabled
            ' entry there matches its upper-case data property name.
            If GSetupArr(GGDHELPCOL) = "Y" Then
                For i As Integer = 1 To DgGoodsH.ColumnCount - 1
                    If DgGoodsH.Columns(i).Visible = True Then
                        DgGoodsH.Columns(i).Visible = False
                        For cnt As Integer = 0 To GoodsHelpColArr.Count - 1
                            If GoodsHelpColArr(cnt)(2) = True AndAlso GoodsHelpColArr(cnt)(0) = UCase(DgGoodsH.Columns(i).DataPropertyName) Then
                                DgGoodsH.Columns(i).DisplayIndex = GoodsHelpColArr(cnt)(1) : DgGoodsH.Columns(i).Visible = True
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If
        Catch : MsgBox(Err.Description) : End Try
    End Sub
    Private Sub BtnGfilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGfilter.Click
        If Not IsNothing(DgGoodsH.CurrentCell) Then
            If TxtGsearch.Text.Trim <> "" Then
                For cnt As Integer = 0 To DgGoodsH.RowCount - 1
                    ' Keeps the rows whose cell in the current column holds the search text,
                    ' ignoring case. Rows whose cell cannot be read or that cannot be hidden keep
                    ' their state.
                    Try : DgGoodsH.Rows(cnt).Visible = IIf(DgGoodsH.Rows(cnt).Cells(DgGoodsH.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtGsearch.Text.ToUpper) > -1, True, False)
                    Catch : End Try
                Next
            Else : MsgBox("Enter value for Query !")
            End If
        End If
    End Sub

    Private Sub BtnGAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGAll.Click
        For cnt As Integer = 0 To DgGoodsH.RowCount - 1
            Try : DgGoodsH.Rows(cnt).Visible = True : Catch : End Try
        Next
    End Sub
    Private Sub ChkGAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkGAll.CheckedChanged
        For cnt As Integer = 0 To DgGoodsH.RowCount - 1
            DgGoodsH.Item(DgGDMark.Name, cnt).Value = ChkGAll.Checked
        Next
    End Sub
    Private Sub TxtGoodsNm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtGoodsNm.KeyDown
        ' Space opens the goods help, and Enter moves on by sending Tab.
        If e.KeyCode = Keys.Space Then BtnGoodsHelp_Click(sender, e) Else If e.KeyCode = Keys.Enter Then My.Computer.Keyboard.SendKeys("{TAB}")
    End Sub
    Private Sub TxtGoodsNm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGoodsNm.GotFocus
        Try
            If TxtGoodsNm.Text.Trim = "" Then
                ' The help opens by itself only the first time focus arrives with an empty box.
                ' The next focus event, which comes when the panel closes, only clears the flag.
                If Not HlpOpenFlag Then HlpOpenFlag = True : BtnGoodsHelp_Click(sender, e) Else HlpOpenFlag = False
            End If
        Catch : End Try
    End Sub
    Private Sub DgGoodsH_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgGoodsH.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Marking the key as handled keeps the grid's default Enter move to the next row
                ' from running.
                e.Handled = True
                ' With no row ticked, Enter ticks the current row, so that it is the goods chosen.
                If Not DgGoodsH.Rows.Cast(Of DataGridViewRow).Any(Function(R) CBool(R.Cells(DgGDMark.Name).Value)) Then DgGoodsH.CurrentRow.Cells(DgGDMark.Name).Value = True
                ' Closing through BtnGoodsBack_Click writes the chosen name or the count into
                ' TxtGoodsNm.
                BtnGoodsBack_Click(sender, e)
            End If
        Catch : End Try
    End Sub
#End Region

End Class
End Namespace
'RsArr,1=Opening,2=PurBal,3=SaleBal,4=ClosingBal
