Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' E-way bill entry (EBILLMAST, its goods in EBILLDATA, its part-B vehicle lines in EWBPARTB): the list
''' and its filters, a new bill from a saved invoice (GSALE / GPURCH and its GGOODDET lines), the bill and
''' goods entry, and the e-way bill JSON for the portal (EWayModule.GetEWBillArr / EWBJSONFile).
''' </summary>
Partial Public Class EBILLEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>Which bills the screen is opened for (same values as EWB_OUTWARD .. EWB_CREDITIN).</summary>
    Public Enum EwayBillSupplyFlag
        Oneway = 0
        Inward = 1
        OnewayCrNote = 2
        InwardCrNote = 3
    End Enum

    Dim ItemRow As Integer = -1

    Private Function Q(ByVal xText As String) As String
        Return (xText & "").Trim.Replace("'", "''")
    End Function

    ''' <summary>Vehicle type and vehicle number belong to road transport only.</summary>
    Private Sub VehicleVisible(ByVal xFlag As Boolean)
        pnlVehicleType.Visible = xFlag
        txtVehicleNo.Enabled = xFlag
    End Sub

    ''' <summary>Shows the bill TabId in the entry panel, its goods in the item grid.</summary>
    Private Sub MASTERSHOWRECORD()
        Dim Cmd As OleDbCommand = Nothing, Rd As OleDbDataReader = Nothing
        Try
            Cmd = New OleDbCommand("SELECT * FROM " & MasterTable & " WHERE TABID=" & TabId, structY.Con)
            Rd = Cmd.ExecuteReader
            If Rd.Read Then
                cmbSupplyType.SelectedIndex = IIf(Rd("SUPTYPE").ToString = "I", 2, 1)
                cmbDocType.Text = Rd("DOCTYPE").ToString
                txtDocNo.Text = Rd("DOCNO").ToString
                dtDocDate.Text = Rd("DOCDATESTR").ToString
                txtEBillNo.Text = Rd("EBILLNO").ToString
                dtEBillDate.Text = Rd("EBILLDATESTR").ToString
                txtPName.Text = Rd("PNAME").ToString : txtPGSTIN.Text = Rd("PGSTIN").ToString
                txtPAdd1.Text = Rd("PADD1").ToString : txtPAdd2.Text = Rd("PADD2").ToString
                txtPPlace.Text = Rd("PCITY").ToString : txtPPin.Text = Rd("PPIN").ToString : cmbPState.Text = Rd("PSTATE").ToString
                txtCName.Text = Rd("CNAME").ToString : txtCGSTIN.Text = Rd("CGSTIN").ToString
                txtCAdd1.Text = Rd("CADD1").ToString : txtCAdd2.Text = Rd("CADD2").ToString
                txtCPlace.Text = Rd("CCITY").ToString : txtCPin.Text = Rd("CPIN").ToString : cmbCState.Text = Rd("CSTATE").ToString
                cmbTransType.SelectedIndex = Val(Rd("TRANSTYPEID").ToString)
                txtTransName.Text = Rd("TRANSNAME").ToString : txtTransGSTIN.Text = Rd("TGSTIN").ToString
                txtTransDocNo.Text = Rd("TRANSDOCNO").ToString : dtTransDocDate.Text = Rd("TRANSDOCDATESTR").ToString
                txtVehicleNo.Text = Rd("VEHICLENO").ToString : txtDistance.Text = Rd("TRANSDISTANCE").ToString
                rdVTypeOver.Checked = (Rd("VEHICLETYPE").ToString = "O") : rdVTypeRegular.Checked = Not rdVTypeOver.Checked
                TxtTAdd.Text = Rd("TADDVAL").ToString : TxtRndof.Text = Rd("RNDOF").ToString
                AmTabId = Val(Rd("INVTABID").ToString)
            End If
            DisposeCmd(Cmd, Rd)
        Catch
            DisposeCmd(Cmd, Rd)
        End Try
        ' The goods with their quantity, HSN and unit, which the save writes back.
        Dim DCmd As New OleDbCommand("SELECT PRODNAME,NETVAL,GSTRATE,IRATE,IAMT,CRATE,CAMT,SRATE,SAMT,CERATE,CEAMT,TGSVAL,TABID,INVOICEID,PRODCODE,PRODUNIT,PRODQTY FROM " & DataTable & " WHERE INVOICEID = ? ORDER BY TABID", structY.Con)
        DCmd.Parameters.AddWithValue("?", TabId)
        Dim xItems As New DataTable : Call New OleDbDataAdapter(DCmd).Fill(xItems) : DCmd.Dispose()
        dgItem.DataSource = xItems
        CalcTotal()
    End Sub

    ''' <summary>A new bill filled from the saved invoice xInvId (sales for outward bills, purchases for inward ones).</summary>
    Private Sub PSEWBShowRecord(ByVal xInvId As Integer)
        Dim IsSale As Boolean = (EWBSUPPLYFLAG = EwayBillSupplyFlag.Oneway Or EWBSUPPLYFLAG = EwayBillSupplyFlag.InwardCrNote)
        Dim xTable As String = IIf(IsSale, "GSALE", "GPURCH")
        ClearText(Me, pnlMEntry)
        TabId = 0
        Dim Cmd As OleDbCommand = Nothing, Rd As OleDbDataReader = Nothing
        Try
            Cmd = New OleDbCommand("SELECT * FROM " & xTable & " WHERE SRNO=" & xInvId, structY.Con)
            Rd = Cmd.ExecuteReader
            If Rd.Read Then
                cmbSupplyType.SelectedIndex = IIf(EWBSUPPLYFLAG = EwayBillSupplyFlag.Oneway Or EWBSUPPLYFLAG = EwayBillSupplyFlag.OnewayCrNote, 1, 2)
                cmbDocType.Text = IIf(EWBSUPPLYFLAG >= EwayBillSupplyFlag.OnewayCrNote, "Credit Note", "Tax Invoice")
                txtDocNo.Text = Rd("BILL").ToString.Trim
                dtDocDate.Text = SetDateInShowFormat(Rd("DATE").ToString)
                ' The supplier is the company for a sale and the party for a purchase; the recipient the other way round.
                Dim PartyArr() As String = {Rd("PARTYNM").ToString.Trim, Rd("PGSTNO").ToString.Trim, "", "", Rd("PARTYCT").ToString.Trim, "", Rd("PSTATE").ToString.Trim}
                Try
                    Dim PCmd As New OleDbCommand("SELECT * FROM PARTY WHERE SRNO=" & Val(Rd("PARTY").ToString), structC.Con)
                    Dim PRd As OleDbDataReader = PCmd.ExecuteReader
                    If PRd.Read Then PartyArr(2) = PRd("ADD1").ToString : PartyArr(3) = PRd("ADD2").ToString : PartyArr(5) = PRd("PIN").ToString
                    DisposeCmd(PCmd, PRd)
                Catch
                End Try
                Dim CompPart() As String = {CompArr(CNAME) & "", CompArr(CGSTNO) & "", CompArr(CADD1) & "", CompArr(CADD2) & "", CompArr(CCITY) & "", CompArr(CPIN) & "", CompArr(CSTATE) & ""}
                Dim Supplier() As String = IIf(IsSale, CompPart, PartyArr), Recipient() As String = IIf(IsSale, PartyArr, CompPart)
                txtPName.Text = Supplier(0) : txtPGSTIN.Text = Supplier(1) : txtPAdd1.Text = Supplier(2) : txtPAdd2.Text = Supplier(3)
                txtPPlace.Text = Supplier(4) : txtPPin.Text = Supplier(5) : cmbPState.Text = Supplier(6)
                txtCName.Text = Recipient(0) : txtCGSTIN.Text = Recipient(1) : txtCAdd1.Text = Recipient(2) : txtCAdd2.Text = Recipient(3)
                txtCPlace.Text = Recipient(4) : txtCPin.Text = Recipient(5) : cmbCState.Text = Recipient(6)
                txtVehicleNo.Text = Rd("VEHICLENO").ToString.Trim
                cmbTransType.SelectedIndex = IIf(txtVehicleNo.Text <> "", 1, 0)
                TxtRndof.Text = Val(Rd("RNDOFF").ToString)
                ' The bill's charges (add/less 1-5) with their tax go as the other value, so the total is the bill's.
                TxtTAdd.Text = Enumerable.Range(1, 5).Sum(Function(i) Val(Rd("ALAMT" & i).ToString) + Val(Rd("ALIGST" & i).ToString) + Val(Rd("ALCGST" & i).ToString) + Val(Rd("ALSGST" & i).ToString))
            End If
            DisposeCmd(Cmd, Rd)
        Catch
            DisposeCmd(Cmd, Rd)
        End Try
        ' The goods of the invoice, one row each, as EBILLDATA keeps them.
        Dim xItems As New DataTable
        For Each xCol As String In {"PRODNAME", "NETVAL", "GSTRATE", "IRATE", "IAMT", "CRATE", "CAMT", "SRATE", "SAMT", "CERATE", "CEAMT", "TGSVAL", "TABID", "INVOICEID", "PRODCODE", "PRODUNIT", "PRODQTY", "RATE"}
            xItems.Columns.Add(xCol)
        Next
        Try
            Dim GCmd As New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG=" & IIf(IsSale, Transactions.BILL_OUT, Transactions.BILL_IN) & " AND SLINK=" & xInvId & " ORDER BY SRNO", structY.Con)
            Dim GRd As OleDbDataReader = GCmd.ExecuteReader
            While GRd.Read
                Dim xTaxable As Double = Val(GRd("GTAXABLE").ToString), xRate As Double = Val(GRd("GSTRATE").ToString)
                Dim IsInter As Boolean = (Val(GRd("IGST").ToString) <> 0)
                xItems.Rows.Add(GRd("GNAME").ToString.Trim, xTaxable, xRate, IIf(IsInter, xRate, 0), Val(GRd("IGST").ToString), IIf(IsInter, 0, xRate / 2), Val(GRd("CGST").ToString),
                                IIf(IsInter, 0, xRate / 2), Val(GRd("SGST").ToString), 0, Val(GRd("CESS").ToString), xTaxable + Val(GRd("IGST").ToString) + Val(GRd("CGST").ToString) + Val(GRd("SGST").ToString) + Val(GRd("CESS").ToString),
                                0, 0, GRd("GCODE").ToString.Trim, GRd("UNITSTR").ToString.Trim, Val(GRd("QTY").ToString), Val(GRd("RATE").ToString))
            End While
            DisposeCmd(GCmd, GRd)
        Catch
        End Try
        dgItem.DataSource = xItems
        CalcTotal()
    End Sub

    ''' <summary>Totals of the goods (and the additional charges / round off) into the total boxes.</summary>
    Private Sub CalcTotal()
        Dim xTot(5) As Double
        For Each xRow As DataGridViewRow In dgItem.Rows
            xTot(0) += Val(xRow.Cells("NETVAL").Value & "") : xTot(1) += Val(xRow.Cells("IAMT").Value & "")
            xTot(2) += Val(xRow.Cells("CAMT").Value & "") : xTot(3) += Val(xRow.Cells("SAMT").Value & "") : xTot(4) += Val(xRow.Cells("CEAMT").Value & "")
        Next
        TxtTGsVal.Text = xTot(0) : TxtTNetVal.Text = xTot(0) : txtTIGST.Text = xTot(1) : txtTCGST.Text = xTot(2) : txtTSGST.Text = xTot(3) : txtTCESS.Text = xTot(4)
        txtTval.Text = xTot(0) + xTot(1) + xTot(2) + xTot(3) + xTot(4) + Val(TxtTAdd.Text) + Val(TxtRndof.Text)
        LblCount.Text = dgItem.RowCount
    End Sub

    ''' <summary>Writes the bill of the entry panel and its goods; returns its TABID.</summary>
    Private Function SaveRecord() As Integer
        If Not ModifyFlg Or TabId = 0 Then
            TabId = GetNextId(structY.Con, MasterTable, -1)
            DBQuery(structY.Con, "INSERT INTO " & MasterTable & " (TABID,ASSID) VALUES (" & TabId & "," & CompanyID & ")", True, True, "")
            ModifyFlg = True
        End If
        Dim xFlds As Object() = {"SUPTYPE", IIf(cmbSupplyType.SelectedIndex = 2, "I", "O"), "DOCTYPE", cmbDocType.Text, "DOCNO", txtDocNo.Text.Trim,
            "DOCDATE", Val(SetDateInSaveFormat(dtDocDate.Text)), "DOCDATESTR", dtDocDate.Text, "CMONTH", Val(Mid(SetDateInSaveFormat(dtDocDate.Text), 5, 2)),
            "SUBSUPTYPEID", GetSubSupplyTypeId(IIf(cmbSubSupplyType.Text = "", "Supply", cmbSubSupplyType.Text)), "SUBSUPTYPEOTH", txtSubSupplyTypeOther.Text.Trim,
            "TRANSACTIONTYPEID", Math.Max(cmbTransactionType.SelectedIndex + 1, 1), "TRANSACTIONTYPE", cmbTransactionType.Text,
            "PNAME", txtPName.Text.Trim, "PGSTIN", txtPGSTIN.Text.Trim, "PADD1", txtPAdd1.Text.Trim, "PADD2", txtPAdd2.Text.Trim, "PCITY", txtPPlace.Text.Trim,
            "PPIN", txtPPin.Text.Trim, "PSTATE", cmbPState.Text, "PSTATECODE", GetStateCode(cmbPState.Text), "DISPATCHSTATE", IIf(cmbDispatchState.SelectedIndex > 0, cmbDispatchState.Text, cmbPState.Text),
            "CNAME", txtCName.Text.Trim, "CGSTIN", txtCGSTIN.Text.Trim, "CADD1", txtCAdd1.Text.Trim, "CADD2", txtCAdd2.Text.Trim, "CCITY", txtCPlace.Text.Trim,
            "CPIN", txtCPin.Text.Trim, "CSTATE", cmbCState.Text, "CSTATECODE", GetStateCode(cmbCState.Text), "SHIPSTATE", IIf(cmbShipState.SelectedIndex > 0, cmbShipState.Text, cmbCState.Text),
            "GOODSVAL", Val(TxtTGsVal.Text), "NETVAL", Val(TxtTNetVal.Text), "TOTALIGST", Val(txtTIGST.Text), "TOTALCGST", Val(txtTCGST.Text), "TOTALSGST", Val(txtTSGST.Text),
            "TOTALCESS", Val(txtTCESS.Text), "TADDVAL", Val(TxtTAdd.Text), "RNDOF", Val(TxtRndof.Text), "TOTALVAL", Val(txtTval.Text), "GSCOUNT", dgItem.RowCount,
            "TRANSTYPEID", Math.Max(cmbTransType.SelectedIndex, 0), "TRANSNAME", txtTransName.Text.Trim, "TGSTIN", txtTransGSTIN.Text.Trim,
            "TRANSDOCNO", txtTransDocNo.Text.Trim, "TRANSDOCDATE", Val(SetDateInSaveFormat(dtTransDocDate.Text)), "TRANSDOCDATESTR", dtTransDocDate.Text,
            "TRANSDISTANCE", Val(txtDistance.Text), "VEHICLENO", txtVehicleNo.Text.Trim.Replace(" ", ""), "VEHICLETYPE", IIf(rdVTypeOver.Checked, "O", "R"),
            "EBILLNO", txtEBillNo.Text.Trim, "EBILLDATESTR", dtEBillDate.Text, "EBILLDATE", Val(SetDateInSaveFormat(dtEBillDate.Text)), "INVTABID", AmTabId,
            "INVFLAG", IIf(AmTabId > 0, IIf(EWBSUPPLYFLAG = EwayBillSupplyFlag.Oneway Or EWBSUPPLYFLAG = EwayBillSupplyFlag.InwardCrNote, "S", "P"), "")}
        Dim SetStr As String = ""
        For i As Integer = 0 To xFlds.Length - 1 Step 2
            SetStr &= IIf(i > 0, ",", "") & xFlds(i) & " = ?"
        Next
        Dim Cmd As New OleDbCommand("UPDATE " & MasterTable & " SET " & SetStr & " WHERE TABID = ?", structY.Con)
        For i As Integer = 1 To xFlds.Length - 1 Step 2
            Cmd.Parameters.AddWithValue("?", xFlds(i))
        Next
        Cmd.Parameters.AddWithValue("?", TabId)
        Cmd.ExecuteNonQuery() : Cmd.Dispose()
        ' The transport of the bill is its latest part-B line (the one the JSON reads).
        If cmbTransType.SelectedIndex > 0 Then
            Dim xPartB As Integer = Val(GetValue(structY.Con, "SELECT TABID FROM " & PartBTable & " WHERE LSTCHNG=1 AND INVOICEID=" & TabId, True) & "")
            If xPartB = 0 Then
                xPartB = GetNextId(structY.Con, PartBTable, -1)
                DBQuery(structY.Con, "INSERT INTO " & PartBTable & " (TABID,INVOICEID,LSTCHNG,STATUS) VALUES (" & xPartB & "," & TabId & ",1,'Pending')", True, True, "")
            End If
            Dim BCmd As New OleDbCommand("UPDATE " & PartBTable & " SET TRANSTYPEID=?,TRANSTYPE=?,VEHICLENO=?,VEHICLETYPE=?,TRANSDOCNO=?,TRANSDOCDATESTR=?,PLACE=?,STATE=? WHERE TABID=?", structY.Con)
            For Each xVal As Object In New Object() {cmbTransType.SelectedIndex, cmbTransType.SelectedIndex, txtVehicleNo.Text.Trim.Replace(" ", ""), IIf(rdVTypeOver.Checked, "O", "R"),
                                                     txtTransDocNo.Text.Trim, dtTransDocDate.Text, txtPPlace.Text.Trim, cmbPState.Text, xPartB}
                BCmd.Parameters.AddWithValue("?", xVal)
            Next
            BCmd.ExecuteNonQuery() : BCmd.Dispose()
        End If
        ' The goods are written again as they stand in the item grid.
        DBQuery(structY.Con, "DELETE FROM " & DataTable & " WHERE INVOICEID=" & TabId, True, True, "")
        For Each xRow As DataGridViewRow In dgItem.Rows
            Dim xId As Integer = GetNextId(structY.Con, DataTable, -1)
            Dim ICmd As New OleDbCommand("INSERT INTO " & DataTable & " (TABID,INVOICEID,PRODNAME,PRODCODE,PRODUNIT,PRODQTY,NETVAL,GSTRATE,IRATE,IAMT,CRATE,CAMT,SRATE,SAMT,CERATE,CEAMT,TGSVAL) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", structY.Con)
            ICmd.Parameters.AddWithValue("?", xId) : ICmd.Parameters.AddWithValue("?", TabId)
            For Each xCol As String In {"PRODNAME", "PRODCODE", "PRODUNIT"}
                ICmd.Parameters.AddWithValue("?", If(dgItem.Columns.Contains(xCol), xRow.Cells(xCol).Value & "", ""))
            Next
            For Each xCol As String In {"PRODQTY", "NETVAL", "GSTRATE", "IRATE", "IAMT", "CRATE", "CAMT", "SRATE", "SAMT", "CERATE", "CEAMT", "TGSVAL"}
                ICmd.Parameters.AddWithValue("?", If(dgItem.Columns.Contains(xCol), Val(xRow.Cells(xCol).Value & ""), 0))
            Next
            ICmd.ExecuteNonQuery() : ICmd.Dispose()
        Next
        Return TabId
    End Function

    Private Function PreValidateField() As Boolean
        If cmbSupplyType.SelectedIndex < 1 Then
            MsgBox("Please Select Supply Type !", MsgBoxStyle.Information) : cmbSupplyType.Focus() : Return True
        ElseIf txtDocNo.Text.Trim = "" Then
            MsgBox("Please Enter Document No. !", MsgBoxStyle.Information) : txtDocNo.Focus() : Return True
        ElseIf SetDateInSaveFormat(dtDocDate.Text) = "" Then
            MsgBox("Please Enter Document Date !", MsgBoxStyle.Information) : dtDocDate.Focus() : Return True
        ElseIf dgItem.RowCount = 0 Then
            MsgBox("Please Enter Goods Detail !", MsgBoxStyle.Information) : Return True
        End If
        Return False
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click, BtnSave1.Click
        If PreValidateField() Then Exit Sub
        SaveRecord()
        btnMBack_Click(sender, e)
    End Sub

    Private Sub BtnMNext_Click(sender As Object, e As EventArgs) Handles BtnMNext.Click
        If PreValidateField() Then Exit Sub
        pnlPartBEntry.Visible = True : pnlPartBEntry.BringToFront()
        cmbTransType.Focus()
    End Sub

    Private Sub btnMBack1_Click(sender As Object, e As EventArgs) Handles btnMBack1.Click
        pnlPartBEntry.Visible = False
        pnlMEntry.Enabled = True
        txtDocNo.Focus()
    End Sub

    Private Sub btnMBack_Click(sender As Object, e As EventArgs) Handles btnMBack.Click
        pnlMEntry.Visible = False : pnlPartBEntry.Visible = False
        FillGridDetails()
        MasterGridHeader()
        pnlMGrid.Visible = True : pnlMGrid.BringToFront()
        dgMGrid.Focus()
    End Sub

    ''' <summary>Sum of the listed bills into the total boxes under the list.</summary>
    Private Sub MasterSummary(ByVal xCond As String)
        Dim xSql As String = "SELECT SUM(NETVAL),SUM(TOTALIGST),SUM(TOTALCGST),SUM(TOTALSGST),SUM(TOTALCESS),SUM(TOTALVAL),SUM(GOODSVAL) FROM " & MasterTable & xCond
        Try
            Dim Cmd As New OleDbCommand(xSql, structY.Con)
            Dim Rd As OleDbDataReader = Cmd.ExecuteReader
            If Rd.Read Then
                txtMNetVal.Text = Val(Rd(0) & "") : txtMIGST.Text = Val(Rd(1) & "") : txtMCGST.Text = Val(Rd(2) & "")
                txtMSGST.Text = Val(Rd(3) & "") : txtMCESS.Text = Val(Rd(4) & "") : txtMTotalVal.Text = Val(Rd(5) & "") : txtMGSVal.Text = Val(Rd(6) & "")
            End If
            DisposeCmd(Cmd, Rd)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    ' ---- goods lines -------------------------------------------------------------------------

    Private Sub btnDnew_Click(sender As Object, e As EventArgs) Handles btnDnew.Click
        ItemRow = -1
        For Each xTxt As Control In New Control() {txtGsname, txtGscode, txtUnit, txtProdDesc, txtQuantity, txtRate, TxtProVal, txtDiscount, TxtGSTRate, TxtIRate, TxtIAmt, TxtCRate, TxtCAmt, TxtSRate, TxtSAmt, TxtCeRate, TxtCeAmt, txtNetVal}
            xTxt.Text = ""
        Next
        PnlCEntry.Visible = True : PnlCEntry.BringToFront()
        txtGsname.Focus()
    End Sub

    Private Sub btnDModify_Click(sender As Object, e As EventArgs) Handles btnDModify.Click
        If IsNothing(dgItem.CurrentRow) Then Exit Sub
        ItemRow = dgItem.CurrentRow.Index
        Dim xRow As DataGridViewRow = dgItem.CurrentRow
        txtGsname.Text = xRow.Cells("PRODNAME").Value & ""
        txtNetVal.Text = xRow.Cells("NETVAL").Value & "" : TxtProVal.Text = txtNetVal.Text
        TxtGSTRate.Text = xRow.Cells("GSTRATE").Value & "" : TxtIRate.Text = xRow.Cells("IRATE").Value & "" : TxtIAmt.Text = xRow.Cells("IAMT").Value & ""
        TxtCRate.Text = xRow.Cells("CRATE").Value & "" : TxtCAmt.Text = xRow.Cells("CAMT").Value & ""
        TxtSRate.Text = xRow.Cells("SRATE").Value & "" : TxtSAmt.Text = xRow.Cells("SAMT").Value & ""
        TxtCeRate.Text = xRow.Cells("CERATE").Value & "" : TxtCeAmt.Text = xRow.Cells("CEAMT").Value & ""
        txtGscode.Text = xRow.Cells("PRODCODE").Value & "" : txtUnit.SelectedIndex = If(xRow.Cells("PRODUNIT").Value & "" = "", -1, txtUnit.FindString(xRow.Cells("PRODUNIT").Value & "")) : txtQuantity.Text = xRow.Cells("PRODQTY").Value & ""
        PnlCEntry.Visible = True : PnlCEntry.BringToFront()
        txtGsname.Focus()
    End Sub

    ''' <summary>Tax of the goods line: IGST between states, else CGST and SGST halves, from the GST rate (Auto).</summary>
    Private Sub CalcItem(sender As Object, e As EventArgs) Handles txtQuantity.LostFocus, txtRate.LostFocus, txtDiscount.LostFocus, TxtGSTRate.LostFocus, TxtCeRate.LostFocus, TxtCeAmt.LostFocus, txtNetVal.LostFocus
        If Val(txtQuantity.Text) <> 0 And Val(txtRate.Text) <> 0 And sender IsNot txtNetVal Then
            TxtProVal.Text = Math.Round(Val(txtQuantity.Text) * Val(txtRate.Text), 2)
            txtNetVal.Text = Math.Round(Val(TxtProVal.Text) - Val(txtDiscount.Text), 2)
        End If
        If rdManual.Checked Then Exit Sub
        Dim xNet As Double = Val(txtNetVal.Text), xRate As Double = Val(TxtGSTRate.Text)
        If GetStateCode(cmbPState.Text) <> GetStateCode(cmbCState.Text) Then
            TxtIRate.Text = xRate : TxtIAmt.Text = Math.Round(xNet * xRate / 100, 2)
            TxtCRate.Text = 0 : TxtCAmt.Text = 0 : TxtSRate.Text = 0 : TxtSAmt.Text = 0
        Else
            TxtIRate.Text = 0 : TxtIAmt.Text = 0
            TxtCRate.Text = xRate / 2 : TxtCAmt.Text = Math.Round(xNet * xRate / 200, 2)
            TxtSRate.Text = xRate / 2 : TxtSAmt.Text = Math.Round(xNet * xRate / 200, 2)
        End If
        If sender IsNot TxtCeAmt Then TxtCeAmt.Text = Math.Round(xNet * Val(TxtCeRate.Text) / 100, 2)
        TxtCGsVal.Text = xNet + Val(TxtIAmt.Text) + Val(TxtCAmt.Text) + Val(TxtSAmt.Text) + Val(TxtCeAmt.Text)
    End Sub

    Private Sub btnDSave_Click(sender As Object, e As EventArgs) Handles btnDSave.Click
        If txtGsname.Text.Trim = "" Then
            MsgBox("Please Enter Goods Name !", MsgBoxStyle.Information) : txtGsname.Focus() : Exit Sub
        End If
        CalcItem(btnDSave, e)
        Dim xItems As DataTable = TryCast(dgItem.DataSource, DataTable)
        If xItems Is Nothing Then
            xItems = New DataTable
            For Each xCol As String In {"PRODNAME", "NETVAL", "GSTRATE", "IRATE", "IAMT", "CRATE", "CAMT", "SRATE", "SAMT", "CERATE", "CEAMT", "TGSVAL", "TABID", "INVOICEID", "PRODCODE", "PRODUNIT", "PRODQTY"}
                xItems.Columns.Add(xCol)
            Next
            dgItem.DataSource = xItems
        End If
        Dim xRow As DataRow = If(ItemRow >= 0 And ItemRow < xItems.Rows.Count, xItems.Rows(Math.Max(ItemRow, 0)), xItems.NewRow)
        xRow("PRODNAME") = txtGsname.Text.Trim : xRow("NETVAL") = Val(txtNetVal.Text) : xRow("GSTRATE") = Val(TxtGSTRate.Text)
        xRow("IRATE") = Val(TxtIRate.Text) : xRow("IAMT") = Val(TxtIAmt.Text) : xRow("CRATE") = Val(TxtCRate.Text) : xRow("CAMT") = Val(TxtCAmt.Text)
        xRow("SRATE") = Val(TxtSRate.Text) : xRow("SAMT") = Val(TxtSAmt.Text) : xRow("CERATE") = Val(TxtCeRate.Text) : xRow("CEAMT") = Val(TxtCeAmt.Text)
        xRow("TGSVAL") = Val(TxtCGsVal.Text)
        xRow("PRODCODE") = txtGscode.Text.Trim : xRow("PRODUNIT") = txtUnit.Text.Trim : xRow("PRODQTY") = Val(txtQuantity.Text)
        If xRow.RowState = DataRowState.Detached Then xItems.Rows.Add(xRow)
        btnDBack_Click(sender, e)
        CalcTotal()
    End Sub

    Private Sub btnDRemove_Click(sender As Object, e As EventArgs) Handles btnDRemove.Click
        If IsNothing(dgItem.CurrentRow) Then Exit Sub
        If MsgBox("DO YOU WISH TO REMOVE THIS GOODS ? ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then Exit Sub
        dgItem.Rows.RemoveAt(dgItem.CurrentRow.Index)
        CalcTotal()
    End Sub

    Private Sub btnDBack_Click(sender As Object, e As EventArgs) Handles btnDBack.Click
        PnlCEntry.Visible = False
        dgItem.Focus()
    End Sub

    Private Sub rdAuto_CheckedChanged(sender As Object, e As EventArgs) Handles rdAuto.CheckedChanged, rdManual.CheckedChanged
        For Each xTxt As Control In New Control() {TxtIRate, TxtIAmt, TxtCRate, TxtCAmt, TxtSRate, TxtSAmt}
            xTxt.Enabled = rdManual.Checked
        Next
    End Sub

    Private Sub TotalChanged(sender As Object, e As EventArgs) Handles TxtTAdd.Leave, TxtRndof.Leave, CmbRounded.SelectedIndexChanged
        If CmbRounded.SelectedIndex > 0 And CmbRounded.SelectedIndex < 4 Then
            Dim xGross As Double = Val(TxtTNetVal.Text) + Val(txtTIGST.Text) + Val(txtTCGST.Text) + Val(txtTSGST.Text) + Val(txtTCESS.Text) + Val(TxtTAdd.Text)
            Dim xRound As Double = Select3(CmbRounded.SelectedIndex, Math.Round(xGross), Math.Ceiling(xGross), Math.Floor(xGross))
            TxtRndof.Text = Math.Round(xRound - xGross, 2)
        End If
        TxtRndof.Enabled = (CmbRounded.SelectedIndex = 4)
        CalcTotal()
    End Sub

    Private Function Select3(ByVal xIdx As Integer, ByVal x1 As Double, ByVal x2 As Double, ByVal x3 As Double) As Double
        Return IIf(xIdx = 1, x1, IIf(xIdx = 2, x2, x3))
    End Function

    ''' <summary>A GSTIN begins with its state's code, so the state follows from it.</summary>
    Private Sub GSTIN_LostFocus(sender As Object, e As EventArgs) Handles txtPGSTIN.LostFocus, txtCGSTIN.LostFocus
        Dim xGSTIN As String = CType(sender, Control).Text.Trim
        If xGSTIN.Length < 2 Then Exit Sub
        Dim xState As String = GetStateName(Mid(xGSTIN, 1, 2)) & ""
        If xState = "" Then Exit Sub
        If sender Is txtPGSTIN Then cmbPState.Text = xState Else cmbCState.Text = xState
    End Sub

    ' ---- list, filters and JSON -----------------------------------------------------------------

    Private Sub Filter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbQMonth.SelectedIndexChanged, cmbQSupplyType.SelectedIndexChanged, cmbQDocType.SelectedIndexChanged, cmbQState.SelectedIndexChanged, cmbQEBillType.SelectedIndexChanged
        PeriodStr = IIf(cmbQMonth.SelectedIndex > 0, " CMONTH=" & cmbQMonth.SelectedIndex + IIf(cmbQMonth.SelectedIndex > 9, -9, 3), "")
        SupplyTypeStr = IIf(cmbQSupplyType.SelectedIndex > 0, " SUPTYPE='" & IIf(cmbQSupplyType.SelectedIndex = 1, "O", "I") & "'", "")
        DocTypeStr = IIf(cmbQDocType.SelectedIndex > 0, " DOCTYPE='" & Q(cmbQDocType.Text) & "'", "")
        StateTypeStr = IIf(cmbQState.SelectedIndex > 0, " CSTATE='" & Q(cmbQState.Text) & "'", "")
        EBillTypeStr = IIf(cmbQEBillType.SelectedIndex = 1, " EBILLNO=''", IIf(cmbQEBillType.SelectedIndex = 2, " EBILLNO<>''", ""))
        If Me.Visible Then FillGridDetails()
    End Sub

    ''' <summary>Stores the ticks of the list (its Tick boxes, CHK1) in CHK, that the JSON is made from: CHK cleared on every bill, then set for the ticked rows.</summary>
    Private Sub SaveTicks()
        dgMGrid.EndEdit()
        DBQuery(structY.Con, "UPDATE " & MasterTable & " SET CHK=0", True, True, "")
        For Each xRow As DataGridViewRow In dgMGrid.Rows
            If xRow.Cells("CHK1").Value & "" = "True" Then DBQueryP(structY.Con, "UPDATE " & MasterTable & " SET CHK=1 WHERE TABID=?", Val(xRow.Cells("TABID").Value & ""))
        Next
    End Sub

    Private Sub chkTickAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkTickAll.CheckedChanged
        For Each xRow As DataGridViewRow In dgMGrid.Rows
            xRow.Cells("CHK1").Value = chkTickAll.Checked
        Next
    End Sub

    ''' <summary>The e-way bill JSON of the ticked bills (or of the bill open in the entry panel).</summary>
    Private Sub btnJsonGenerate_Click(sender As Object, e As EventArgs) Handles btnJsonGenerate.Click, btnEWBJson.Click, btnJsonGenerate1.Click
        Dim xList As ArrayList
        If pnlMEntry.Visible Then
            If PreValidateField() Then Exit Sub
            xList = GetEWBillArr(SaveRecord(), False, False, 0)
        Else
            SaveTicks()
            EWaySelectJsonFlag = True
            xList = GetEWBillArr(-1, True, False, 1)
        End If
        If xList.Count = 0 Then
            MsgBox("No bill selected for JSON !", MsgBoxStyle.Information) : Exit Sub
        End If
        Dim xFile As String
        Try
            xFile = EWBJSONFile(xList)
        Catch ex As Exception
            MsgBox("Json file not Generated ! " & ex.Message, MsgBoxStyle.Information) : Exit Sub
        End Try
        MsgBox("E-Way bill JSON file created :" & vbCrLf & xFile, MsgBoxStyle.Information)
    End Sub

    Private Sub btnPartBJson_Click(sender As Object, e As EventArgs) Handles btnPartBJson.Click
        Dim xFile As String = EWBPARTBJSONFile(GetEWPARTBArr(-1, False))
        MsgBox("PART-B JSON file created :" & vbCrLf & xFile, MsgBoxStyle.Information)
    End Sub

    Private Sub btnPARTBXlsExport_Click(sender As Object, e As EventArgs) Handles btnPARTBXlsExport.Click
        MsgBox("PART-B file created :" & vbCrLf & EWBPARTBXlsExportDLL(True), MsgBoxStyle.Information)
    End Sub

    ''' <summary>The e-way bill portal is used through the JSON upload: the file is made and its place shown.</summary>
    Private Sub btnOnlineEWB_Click(sender As Object, e As EventArgs) Handles btnOnlineEWB.Click, btnOnlinePARTB.Click, btnEWBOnlinePrint.Click
        If sender Is btnOnlinePARTB Then btnPartBJson_Click(sender, e) Else btnJsonGenerate_Click(sender, e)
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        If IsNothing(dgMGrid.CurrentRow) Then Exit Sub
        If MsgBox("DO YOU WISH TO REMOVE THIS RECORD ? " & vbCrLf & "DOCNO : " & dgMGrid.CurrentRow.Cells("DOCNO").Value, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Message") <> MsgBoxResult.Yes Then Exit Sub
        TabId = dgMGrid.CurrentRow.Cells("TABID").Value
        DBQuery(structY.Con, "DELETE FROM " & DataTable & " WHERE INVOICEID=" & TabId, True, True, "")
        DBQuery(structY.Con, "DELETE FROM " & PartBTable & " WHERE INVOICEID=" & TabId, True, True, "")
        DBQuery(structY.Con, "DELETE FROM " & MasterTable & " WHERE TABID=" & TabId, True, True, "")
        FillGridDetails()
    End Sub

    Private Sub btnRmvAllRec_Click(sender As Object, e As EventArgs) Handles btnRmvAllRec.Click
        If dgMGrid.RowCount = 0 Then Exit Sub
        If MsgBox("DO YOU WISH TO REMOVE ALL LISTED RECORDS ? ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Message") <> MsgBoxResult.Yes Then Exit Sub
        For Each xRow As DataGridViewRow In dgMGrid.Rows
            Dim xId As Integer = Val(xRow.Cells("TABID").Value & "")
            DBQuery(structY.Con, "DELETE FROM " & DataTable & " WHERE INVOICEID=" & xId, True, True, "")
            DBQuery(structY.Con, "DELETE FROM " & MasterTable & " WHERE TABID=" & xId, True, True, "")
        Next
        FillGridDetails()
    End Sub

    ' ---- part B (vehicle) lines -----------------------------------------------------------------

    Private Sub btnVehicleUpdate_Click(sender As Object, e As EventArgs) Handles btnVehicleUpdate.Click
        If IsNothing(dgMGrid.CurrentRow) Then Exit Sub
        TabId = dgMGrid.CurrentRow.Cells("TABID").Value
        FillGridData(structY.Con, cmdBstr & " WHERE INVOICEID=" & TabId & " ORDER BY TABID", dgBGrid)
        pnlMGrid.Visible = False
        pnlPartB.Visible = True : pnlPartB.BringToFront()
        pnlBGrid.Visible = True : pnlBEntry.Visible = False
        dgBGrid.Focus()
    End Sub

    Private Sub btnBNew_Click(sender As Object, e As EventArgs) Handles btnBNew.Click
        BModifyFlg = False
        cmbReason.SelectedIndex = 0 : txtRemarks.Text = "" : txtBPlace.Text = "" : cmbBState.SelectedIndex = 0
        pnlBEntry.Visible = True : pnlBEntry.BringToFront()
        cmbReason.Focus()
    End Sub

    Private Sub btnBSave_Click(sender As Object, e As EventArgs) Handles btnBSave.Click
        Dim xId As Integer = IIf(BModifyFlg, BTabId, GetNextId(structY.Con, PartBTable, -1))
        If Not BModifyFlg Then DBQuery(structY.Con, "INSERT INTO " & PartBTable & " (TABID,INVOICEID,LSTCHNG,STATUS) VALUES (" & xId & "," & TabId & ",1,'Pending')", True, True, "")
        Dim Cmd As New OleDbCommand("UPDATE " & PartBTable & " SET REASONID=?,REASON=?,REMARK=?,PLACE=?,STATE=?,VEHICLENO=?,TRANSTYPEID=?,TRANSTYPE=?,TRANSDOCNO=?,TRANSDOCDATESTR=?,VEHICLETYPE=? WHERE TABID=?", structY.Con)
        For Each xVal As Object In New Object() {cmbReason.SelectedIndex, cmbReason.Text, txtRemarks.Text.Trim, txtBPlace.Text.Trim, cmbBState.Text, txtVehicleNo.Text.Trim, Math.Max(cmbTransType.SelectedIndex, 0),
                                                 cmbTransType.Text, txtTransDocNo.Text.Trim, dtTransDocDate.Text, IIf(rdVTypeOver.Checked, "O", "R"), xId}
            Cmd.Parameters.AddWithValue("?", xVal)
        Next
        Cmd.ExecuteNonQuery() : Cmd.Dispose()
        pnlBEntry.Visible = False
        FillGridData(structY.Con, cmdBstr & " WHERE INVOICEID=" & TabId & " ORDER BY TABID", dgBGrid)
    End Sub

    Private Sub btnBRemove_Click(sender As Object, e As EventArgs) Handles btnBRemove.Click
        If IsNothing(dgBGrid.CurrentRow) Then Exit Sub
        If MsgBox("DO YOU WISH TO REMOVE THIS PART-B ? ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then Exit Sub
        DBQuery(structY.Con, "DELETE FROM " & PartBTable & " WHERE TABID=" & Val(dgBGrid.CurrentRow.Cells("TABID").Value & ""), True, True, "")
        FillGridData(structY.Con, cmdBstr & " WHERE INVOICEID=" & TabId & " ORDER BY TABID", dgBGrid)
    End Sub

    Private Sub btnBBack_Click(sender As Object, e As EventArgs) Handles btnBBack.Click, btnBEntryBack.Click
        If pnlBEntry.Visible Then
            pnlBEntry.Visible = False : dgBGrid.Focus()
        Else
            pnlPartB.Visible = False
            pnlMGrid.Visible = True : pnlMGrid.BringToFront()
            dgMGrid.Focus()
        End If
    End Sub

    ' ---- cancel ----------------------------------------------------------------------------------

    Private Sub btnCancelEWB_Click(sender As Object, e As EventArgs) Handles btnCancelEWB.Click
        If IsNothing(dgMGrid.CurrentRow) Then Exit Sub
        If dgMGrid.CurrentRow.Cells("EBILLNO").Value & "" = "" Then
            MsgBox("E-Way bill is not generated for this bill !", MsgBoxStyle.Information) : Exit Sub
        End If
        TabId = dgMGrid.CurrentRow.Cells("TABID").Value
        cmbCReason.SelectedIndex = 0 : txtCRemark.Text = ""
        pnlMGrid.Enabled = False
        pnlCancelEWB.Visible = True : pnlCancelEWB.BringToFront()
        cmbCReason.Focus()
    End Sub

    Private Sub btnCancelProceed_Click(sender As Object, e As EventArgs) Handles btnCancelProceed.Click
        If cmbCReason.SelectedIndex < 1 Then
            MsgBox("Please Select Reason !", MsgBoxStyle.Information) : cmbCReason.Focus() : Exit Sub
        End If
        Dim Cmd As New OleDbCommand("UPDATE " & MasterTable & " SET CREASON=?,STATUS='Cancel' WHERE TABID=?", structY.Con)
        Cmd.Parameters.AddWithValue("?", cmbCReason.Text & IIf(txtCRemark.Text.Trim = "", "", " - " & txtCRemark.Text.Trim))
        Cmd.Parameters.AddWithValue("?", TabId)
        Cmd.ExecuteNonQuery() : Cmd.Dispose()
        btnCancelBack_Click(sender, e)
        FillGridDetails()
    End Sub

    Private Sub btnCancelBack_Click(sender As Object, e As EventArgs) Handles btnCancelBack.Click
        pnlCancelEWB.Visible = False
        pnlMGrid.Enabled = True
        dgMGrid.Focus()
    End Sub

    ' ---- keys, grids and search boxes ---------------------------------------------------------------

    Private Sub Combo_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbBState.KeyDown, cmbCReason.KeyDown, cmbCState.KeyDown, cmbDispatchState.KeyDown, cmbDocType.KeyDown, cmbPState.KeyDown,
            cmbQDocType.KeyDown, cmbQEBillType.KeyDown, cmbQMonth.KeyDown, cmbQState.KeyDown, cmbQSupplyType.KeyDown, cmbReason.KeyDown, cmbShipState.KeyDown, cmbSubSupplyType.KeyDown,
            cmbSupplyType.KeyDown, cmbTransType.KeyDown, cmbTransactionType.KeyDown, CmbRounded.KeyDown, rdAuto.KeyDown, rdManual.KeyDown, rdVTypeOver.KeyDown, rdVTypeRegular.KeyDown, chkTickAll.KeyDown, txtUnit.KeyDown
        If TypeOf sender Is TextBox Then
            If e.KeyCode = Keys.Enter Then My.Computer.Keyboard.SendKeys("{TAB}")
        Else
            ContKyDwn(sender, e.KeyCode)
        End If
    End Sub

    Private Sub cmbSupplyType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSupplyType.SelectedIndexChanged
        LblInward.Text = IIf(cmbSupplyType.SelectedIndex = 2, "INWARD", "OUTWARD")
    End Sub

    Private Sub cmbTransType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTransType.SelectedIndexChanged
        VehicleVisible(cmbTransType.SelectedIndex = 1)
    End Sub

    Private Sub Grid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgMGrid.CellEnter, dgBGrid.CellEnter, dgItem.CellEnter
        ClearSearchTB(e, IIf(sender Is dgMGrid, TxtSearch, IIf(sender Is dgBGrid, txtBSearch, txtCSearch)), Nothing)
    End Sub

    Private Sub Grid_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgMGrid.CellMouseDoubleClick, dgBGrid.CellMouseDoubleClick, dgItem.CellMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        If sender Is dgMGrid Then btnModify_Click(sender, e) Else If sender Is dgBGrid Then btnBModify_Click(sender, e) Else btnDModify_Click(sender, e)
    End Sub

    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgMGrid.KeyDown, dgBGrid.KeyDown, dgItem.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Grid_CellMouseDoubleClick(sender, New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
        ElseIf e.KeyCode = Keys.Space And sender Is dgMGrid AndAlso dgMGrid.CurrentRow IsNot Nothing AndAlso dgMGrid.CurrentCell.OwningColumn.Name <> "CHK1" Then
            ' Space ticks the row's Tick box (on the box itself the grid ticks it).
            dgMGrid.CurrentRow.Cells("CHK1").Value = dgMGrid.CurrentRow.Cells("CHK1").Value & "" <> "True"
        End If
    End Sub

    ''' <summary>In the list only the Tick boxes take a change: Space or a letter types into no other cell.</summary>
    Private Sub dgMGrid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgMGrid.CellBeginEdit
        e.Cancel = (dgMGrid.Columns(e.ColumnIndex).Name <> "CHK1")
    End Sub

    Private Sub Grid_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dgMGrid.KeyPress, dgBGrid.KeyPress, dgItem.KeyPress
        DGrdForSearch(e.KeyChar, IIf(sender Is dgMGrid, TxtSearch, IIf(sender Is dgBGrid, txtBSearch, txtCSearch)))
    End Sub

    Private Sub Grid_Sorted(sender As Object, e As EventArgs) Handles dgMGrid.Sorted, dgBGrid.Sorted
        GridColor()
    End Sub

    Private Sub Search_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged, txtBSearch.TextChanged, txtCSearch.TextChanged
        Dim xGrid As DataGridView = IIf(sender Is TxtSearch, dgMGrid, IIf(sender Is txtBSearch, dgBGrid, dgItem))
        If xGrid.RowCount > 0 Then Check4Search(xGrid, colindex, sender)
    End Sub

    Private Sub Search_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtSearch.KeyDown, txtBSearch.KeyDown, txtCSearch.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            CType(IIf(sender Is TxtSearch, dgMGrid, IIf(sender Is txtBSearch, dgBGrid, dgItem)), DataGridView).Focus()
        End If
    End Sub
End Class
End Namespace
