Imports System.Data.OleDb
Imports mySWTOOL.melraRel

Namespace ValriLio
''' <summary>
''' The agency (supplier) invoice: the parts the sources lack. An invoice is billed by a supplier
''' to a customer through the agent; its value is either typed as one figure (CboGoodsYN "No") or
''' built from goods lines (CboGoodsYN "Yes"). The tax follows CboBTYPE: IntraState splits the rate
''' into CGST and SGST halves, InterState charges IGST. The summary layout (agency setup
''' ANEWINVSUMMARY = "Y") takes the taxable value, tax and charges as typed.
''' </summary>
Partial Public Class GNewInvoice
    Inherits System.Windows.Forms.Form

#Region "List buttons"
    Private Sub BTNNEW_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            ClearText(Me, PnlEntry)
            ModifyFlag = False
            PSTabID = 0 : SupId = 0 : CustID = 0 : TransId = 0 : SUgroupId = 0 : CUgroupId = 0
            rowid = DGrdLst.RowCount
            colid = DGrdLst.Columns(DDgDATE.Name).Index
            DtDATE.SetDateInShowFormat(IIf(LastInvDate = "", DateTodayStr, LastInvDate), False)
            TxtBILL.Text = Val(GetValue(structY.Con, "SELECT TRIM(INVNO) FROM GNINVOICE ORDER BY VAL(INVNO) DESC", True)) + 1
            CboBTYPE.SelectedIndex = 0
            CboGoodsYN.SelectedIndex = 1
            cboRndType.SelectedIndex = RND_CLOSEST
            If CboCommType.Items.Count > 0 Then CboCommType.SelectedIndex = 0
            cboPplace.Text = ""
            LblPGstNo.Text = "" : LblSupGSTNo.Text = "" : LblSupState.Text = ""
            DgGoodsDet.Rows.Clear()
            DisableCtrlG()
            ShowEntry()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        Try
            ModifyFlag = True
            rowid = DGrdLst.CurrentRow.Index
            colid = DGrdLst.CurrentCell.ColumnIndex
            PSTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            ShowRecord()
            ShowEntry()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        DGrdLst.Focus()
        If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        Dim Id As Integer = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        ' An invoice a payment voucher has cleared stays: removing it would leave the voucher's
        ' clearance pointing at nothing.
        If Val(GetValue(structY.Con, "SELECT COUNT(*) FROM GINVPAIDDET WHERE INVSRNO = " & Id, True)) > 0 Then
            MsgBox("This invoice is cleared in a payment voucher; remove the clearance first !", MsgBoxStyle.Information)
            Exit Sub
        End If
        DBQuery(structY.Con, "DELETE FROM GNGOODDET WHERE SLINK = " & Id, True, True, "")
        DBQuery(structY.Con, "DELETE FROM GNINVOICE WHERE SRNO = " & Id, True, True, "")
        rowid = DGrdLst.CurrentRow.Index
        DGrdLst.Rows.RemoveAt(rowid)
        If rowid >= DGrdLst.RowCount Then rowid = DGrdLst.RowCount - 1
        If rowid < 0 Then rowid = 0
        CalLabelTotal()
        DisableCtrl()
    End Sub

    Private Sub ShowEntry()
        PnlEntry.Visible = True
        PnlEntry.Enabled = True
        PnlEntry.BringToFront()
        Pnlgrid.Enabled = False
        DtDATE.Focus()
    End Sub
#End Region

#Region "Save and show"
    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        Try
            If Not PnlEntry.Visible Then Exit Sub
            ViewSupplierDetail() : ViewCustomerDetail()
            CalcInvoice()
            If Not CheckBill() Then Exit Sub
            If Not ModifyFlag Then
                PSTabID = GetNextId(structY.Con, "GNINVOICE", -1)
                If Not DBQueryP(structY.Con, "INSERT INTO GNINVOICE (SRNO) VALUES (?)", PSTabID) Then Exit Sub
            End If
            Dim Summary As Boolean = PnlValSummary.Visible
            Dim Taxable As Double = IIf(Summary, TxtSTaxable.Value, TxtAmtAftInvDisc.Value)
            Dim Cols As New List(Of KeyValuePair(Of String, Object)) From {
                New KeyValuePair(Of String, Object)("INVDATE", DtDATE.SetDateInSaveFormat()),
                New KeyValuePair(Of String, Object)("INVNO", TxtBILL.Text.Trim),
                New KeyValuePair(Of String, Object)("SNO", TxtSupNo.Text.Trim),
                New KeyValuePair(Of String, Object)("SDATE", DtSupDate.SetDateInSaveFormat()),
                New KeyValuePair(Of String, Object)("SUPID", SupId),
                New KeyValuePair(Of String, Object)("SUPNM", TxtSuppNm.Text.Trim),
                New KeyValuePair(Of String, Object)("SGSTNO", LblSupGSTNo.Text.Trim),
                New KeyValuePair(Of String, Object)("SGROUPID", SUgroupId),
                New KeyValuePair(Of String, Object)("SUPGNM", TxtSuppGroup.Text.Trim),
                New KeyValuePair(Of String, Object)("CUSTID", CustID),
                New KeyValuePair(Of String, Object)("CUSTNM", TxtCustNm.Text.Trim),
                New KeyValuePair(Of String, Object)("CGSTNO", LblPGstNo.Text.Trim),
                New KeyValuePair(Of String, Object)("CGROUPID", CUgroupId),
                New KeyValuePair(Of String, Object)("CUSTGNM", TxtCustGroup.Text.Trim),
                New KeyValuePair(Of String, Object)("CSTATE", cboPplace.Text.Trim),
                New KeyValuePair(Of String, Object)("BTYPE", CboBTYPE.SelectedIndex),
                New KeyValuePair(Of String, Object)("GOODSYN", IIf(CboGoodsYN.SelectedIndex = 0, 1, 0)),
                New KeyValuePair(Of String, Object)("TRANSID", TransId),
                New KeyValuePair(Of String, Object)("TRANSNM", TxtTransNm.Text.Trim),
                New KeyValuePair(Of String, Object)("LRNO", TxtLRNo.Text.Trim),
                New KeyValuePair(Of String, Object)("LRDATE", DtSupply.SetDateInSaveFormat()),
                New KeyValuePair(Of String, Object)("WEIGHT", TxtWeight.Text.Trim),
                New KeyValuePair(Of String, Object)("FAIR", TxtFair.Text.Trim),
                New KeyValuePair(Of String, Object)("NBALES", TxtNBales.Value),
                New KeyValuePair(Of String, Object)("TERMSDAYS", TxtNDays.Value),
                New KeyValuePair(Of String, Object)("DUE", DtDue.SetDateInSaveFormat()),
                New KeyValuePair(Of String, Object)("SUBAGENT", TxtSubAgentNm.Text.Trim),
                New KeyValuePair(Of String, Object)("COMMRT", TxtCommRt.Value),
                New KeyValuePair(Of String, Object)("COMMAMT", TxtCommAmt.Value),
                New KeyValuePair(Of String, Object)("COMTYPE", CboCommType.Text),
                New KeyValuePair(Of String, Object)("REMARK", TxtREMARK1.Text.Trim),
                New KeyValuePair(Of String, Object)("GROSSAMT", TxtDISCV.Value),
                New KeyValuePair(Of String, Object)("DISCRT", TxtDiscR.Value),
                New KeyValuePair(Of String, Object)("DISCAMT", TxtDISCA.Value),
                New KeyValuePair(Of String, Object)("AMTAFTDISC", IIf(Summary, Taxable, TxtAmtAftDisc.Value)),
                New KeyValuePair(Of String, Object)("TDISCAMT", IIf(Summary, 0, TxtDiscAmtI.Value)),
                New KeyValuePair(Of String, Object)("AMTAFTINVDISC", Taxable),
                New KeyValuePair(Of String, Object)("GSTRATE", TxtGSTRate1.Value),
                New KeyValuePair(Of String, Object)("SSTATE", LblSupState.Text.Trim),
                New KeyValuePair(Of String, Object)("DCGST", IIf(Summary, 0, TxtdCGST.Value)),
                New KeyValuePair(Of String, Object)("DSGST", IIf(Summary, 0, TxtdSGST.Value)),
                New KeyValuePair(Of String, Object)("DIGST", IIf(Summary, 0, TxtdIGST.Value)),
                New KeyValuePair(Of String, Object)("CCGST", IIf(Summary, 0, TxtcCGST.Value)),
                New KeyValuePair(Of String, Object)("CSGST", IIf(Summary, 0, TxtcSGST.Value)),
                New KeyValuePair(Of String, Object)("CIGST", IIf(Summary, 0, TxtcIGST.Value)),
                New KeyValuePair(Of String, Object)("TCGST", IIf(Summary, 0, TxtTCGST.Value)),
                New KeyValuePair(Of String, Object)("TSGST", IIf(Summary, 0, TxtTSGST.Value)),
                New KeyValuePair(Of String, Object)("TIGST", IIf(Summary, 0, TxtTIGST.Value)),
                New KeyValuePair(Of String, Object)("ADCHRRATE", TxtAdChrRate.Value),
                New KeyValuePair(Of String, Object)("ADDCHARGE", IIf(Summary, TxtSAddChrg.Value, TxtAddChrg.Value)),
                New KeyValuePair(Of String, Object)("TOTTAX", IIf(Summary, TxtSTaxamt.Value, TxtTotTax.Value)),
                New KeyValuePair(Of String, Object)("RNDTYPE", cboRndType.SelectedIndex),
                New KeyValuePair(Of String, Object)("RNDOFF", IIf(Summary, 0, TxtRNDOFF.Value)),
                New KeyValuePair(Of String, Object)("AMOUNT", IIf(Summary, TxtSTotInv.Value, TxtAMOUNT.Value))}
            Dim Sql As String = "UPDATE GNINVOICE SET " & String.Join(",", Cols.Select(Function(C) "[" & C.Key & "] = ?")) & " WHERE SRNO = ?"
            Dim Vals As List(Of Object) = Cols.Select(Function(C) C.Value).ToList
            Vals.Add(PSTabID)
            If Not DBQueryP(structY.Con, Sql, Vals.ToArray) Then Exit Sub
            UpdtDBNullField(structY.Con, "GNINVOICE", " SRNO=" & PSTabID)
            ' What payment vouchers have cleared on it, and what is left (the reports read both).
            Dim Where As String = " FROM GINVPAIDDET WHERE INVSRNO = " & PSTabID
            Dim Clr As Double = Val(GetValue(structY.Con, "SELECT SUM(CLRAMT)" & Where, True))
            Dim Ded As Double = Val(GetValue(structY.Con, "SELECT SUM(CDAMT + RGAMT + RDAMT + BCAMT + COMCHRG)" & Where, True))
            DBQueryP(structY.Con, "UPDATE GNINVOICE SET CLRAMT = ?, PENDAMT = ? WHERE SRNO = ?", Clr, Math.Round(Vals(Cols.FindIndex(Function(C) C.Key = "AMOUNT")) - Clr - Ded, 2), PSTabID)
            SaveGoodsDetail()
            LastInvDate = DtDATE.Text
            UpdtDgRow()
            CalLabelTotal()
            BackToGrid()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>Puts the invoice PSTabID on the entry panel, with its goods lines.</summary>
    Private Sub ShowRecord()
        Dim Cmd As New OleDbCommand("SELECT * FROM GNINVOICE WHERE SRNO = " & PSTabID, structY.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        Try
            If Dr.Read Then
                Dim F = Function(Name As String) As Object
                            Try
                                Return Dr(Name)
                            Catch
                                Return ""
                            End Try
                        End Function
                DtDATE.SetDateInShowFormat(F("INVDATE").ToString, False)
                TxtBILL.Text = F("INVNO").ToString
                TxtSupNo.Text = F("SNO").ToString
                DtSupDate.SetDateInShowFormat(F("SDATE").ToString, False)
                SupId = Val(F("SUPID") & "") : TxtSuppNm.Text = F("SUPNM").ToString
                CustID = Val(F("CUSTID") & "") : TxtCustNm.Text = F("CUSTNM").ToString
                LblSupGSTNo.Text = F("SGSTNO").ToString : LblPGstNo.Text = F("CGSTNO").ToString
                SUgroupId = Val(F("SGROUPID") & "") : TxtSuppGroup.Text = F("SUPGNM").ToString
                CUgroupId = Val(F("CGROUPID") & "") : TxtCustGroup.Text = F("CUSTGNM").ToString
                cboPplace.Text = F("CSTATE").ToString
                CboBTYPE.SelectedIndex = Math.Max(0, Math.Min(2, CInt(Val(F("BTYPE") & ""))))
                CboGoodsYN.SelectedIndex = IIf(Val(F("GOODSYN") & "") = 1, 0, 1)
                TransId = Val(F("TRANSID") & "") : TxtTransNm.Text = F("TRANSNM").ToString
                TxtLRNo.Text = F("LRNO").ToString
                DtSupply.SetDateInShowFormat(F("LRDATE").ToString, False)
                TxtWeight.Text = F("WEIGHT").ToString : TxtFair.Text = F("FAIR").ToString
                TxtNBales.Text = Val(F("NBALES") & "")
                TxtNDays.Text = Val(F("TERMSDAYS") & "")
                DtDue.SetDateInShowFormat(F("DUE").ToString, False)
                TxtSubAgentNm.Text = F("SUBAGENT").ToString
                TxtCommRt.Text = Val(F("COMMRT") & "") : TxtCommAmt.Text = Val(F("COMMAMT") & "")
                If F("COMTYPE").ToString <> "" Then CboCommType.Text = F("COMTYPE").ToString
                TxtREMARK1.Text = F("REMARK").ToString
                TxtDISCV.Text = Val(F("GROSSAMT") & "") : TxtDiscR.Text = Val(F("DISCRT") & "") : TxtDISCA.Text = Val(F("DISCAMT") & "")
                TxtDiscAmtI.Text = Val(F("TDISCAMT") & "")
                TxtGSTRate1.Text = Val(F("GSTRATE") & "")
                TxtAdChrRate.Text = Val(F("ADCHRRATE") & "")
                TxtAddChrg.Text = Val(F("ADDCHARGE") & "") : TxtSAddChrg.Text = TxtAddChrg.Text
                TxtSTaxable.Text = Val(F("AMTAFTINVDISC") & "") : TxtSTaxamt.Text = Val(F("TOTTAX") & "")
                cboRndType.SelectedIndex = Math.Max(0, Math.Min(4, CInt(Val(F("RNDTYPE") & ""))))
                TxtRNDOFF.Text = Val(F("RNDOFF") & "")
            End If
        Finally
            DisposeCmd(Cmd, Dr, Nothing)
        End Try
        DgGoodsDet.Rows.Clear()
        Cmd = New OleDbCommand("SELECT * FROM GNGOODDET WHERE SLINK = " & PSTabID & " ORDER BY SRNO", structY.Con)
        Dr = Cmd.ExecuteReader
        Try
            While Dr.Read
                Dim i As Integer = DgGoodsDet.Rows.Add(1)
                DgGoodsDet(DgGGOODS.Name, i).Value = Dr("GOODS")
                DgGoodsDet(DgGNAME.Name, i).Value = Dr("GNAME")
                DgGoodsDet(DgGstRate.Name, i).Value = Dr("GSTRATE")
                DgGoodsDet(DgQTY.Name, i).Value = Dr("QTY")
                DgGoodsDet(DgRATEWOTAX.Name, i).Value = Dr("RATEWOTAX")
                DgGoodsDet(DgGDisc.Name, i).Value = Dr("GDISC")
                DgGoodsDet(DgDISCAMT.Name, i).Value = Dr("DISCAMT")
                DgGoodsDet(DgGRem.Name, i).Value = Dr("REMARK")
                Try
                    DgGoodsDet(DgGrossQty.Name, i).Value = Dr("GROSSQTY")
                    DgGoodsDet(DgDedRt.Name, i).Value = Dr("DEDRT")
                Catch
                End Try
                If Val(DgGoodsDet(DgGrossQty.Name, i).Value & "") = 0 Then DgGoodsDet(DgGrossQty.Name, i).Value = Dr("QTY")
            End While
        Catch
        Finally
            DisposeCmd(Cmd, Dr, Nothing)
        End Try
        DisableCtrlG()
    End Sub
#End Region

#Region "Parties"
    Private Sub ViewCustomerDetail()
        If CustID <= 0 Or TxtCustNm.Text.Trim = "" Then
            CustID = 0 : LblPGstNo.Text = ""
            Exit Sub
        End If
        LblPGstNo.Text = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & CustID, True)
        Dim State As String = GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & CustID, True)
        If TxtCustGroup.Text.Trim = "" Then
            TxtCustGroup.Text = GetValue(structC.Con, "SELECT PGROUP FROM PARTY WHERE SRNO = " & CustID, True)
            CUgroupId = Val(GetValue(structC.Con, "SELECT PGROUPID FROM PARTY WHERE SRNO = " & CustID, True))
        End If
        ' The customer's state is the place of supply, and decides intra- or inter-state.
        If State.Trim <> "" Then
            cboPplace.Text = State
            CboBTYPE.SelectedIndex = IIf(State.Trim.ToUpper = CompArr(CSTATE).ToString.Trim.ToUpper, 1, 2)
        End If
        CalcInvoice()
    End Sub

    Private Sub ViewSupplierDetail()
        If SupId <= 0 Or TxtSuppNm.Text.Trim = "" Then
            SupId = 0 : LblSupGSTNo.Text = "" : LblSupState.Text = ""
            Exit Sub
        End If
        LblSupGSTNo.Text = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & SupId, True)
        LblSupState.Text = GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & SupId, True)
        If TxtSuppGroup.Text.Trim = "" Then
            TxtSuppGroup.Text = GetValue(structC.Con, "SELECT PGROUP FROM PARTY WHERE SRNO = " & SupId, True)
            SUgroupId = Val(GetValue(structC.Con, "SELECT PGROUPID FROM PARTY WHERE SRNO = " & SupId, True))
        End If
        If TxtCommRt.Value = 0 Then TxtCommRt.Text = Val(GetValue(structC.Con, "SELECT COMMRT FROM PARTY WHERE SRNO = " & SupId, True))
    End Sub

    ''' <summary>A party picked by name (a test or a typed name) is looked up in the year's party list.</summary>
    Private Function PartyIdOf(Name As String, Type As Integer) As Integer
        Return Val(GetValue(structY.Con, "SELECT SRNO FROM BALANCE WHERE PARTYNM = '" & Name.Replace("'", "''") & "'", True))
    End Function

    Private Sub TxtCustNm_Leave(sender As Object, e As EventArgs) Handles TxtCustNm.Leave
        If CustID <= 0 And TxtCustNm.Text.Trim <> "" Then CustID = PartyIdOf(TxtCustNm.Text.Trim, Transactions.T_CUSTOMER)
        ViewCustomerDetail()
    End Sub

    Private Sub TxtSuppNm_Leave(sender As Object, e As EventArgs) Handles TxtSuppNm.Leave
        If SupId <= 0 And TxtSuppNm.Text.Trim <> "" Then SupId = PartyIdOf(TxtSuppNm.Text.Trim, Transactions.T_SUPPLIER)
        ViewSupplierDetail()
    End Sub

    ''' <summary>Chooses the customer (or supplier) the way the party list's Enter does.</summary>
    Public Sub SetParty(Customer As Boolean, Id As Integer)
        Dim Name As String = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Id, True)
        If Customer Then
            CustID = Id : TxtCustNm.Text = Name : ViewCustomerDetail()
        Else
            SupId = Id : TxtSuppNm.Text = Name : ViewSupplierDetail()
        End If
    End Sub
#End Region

#Region "Goods lines"
    Private Function GoodsLineCount() As Integer
        Return DgGoodsDet.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow)
    End Function

    Private Sub DisableCtrlG()
        BtnGRem.Enabled = GoodsLineCount() > 0
        CalcInvoice()
    End Sub

    ''' <summary>The goods-line grid opens only for an invoice of goods (CboGoodsYN "Yes").</summary>
    Private Sub BtnGDet_Click(sender As Object, e As EventArgs) Handles BtnGDet.Click
        If CboGoodsYN.SelectedIndex <> 0 Then
            MsgBox("GOODS DETAIL IS FOR AN INVOICE OF GOODS ('Yes') !", MsgBoxStyle.Information)
            Exit Sub
        End If
        PnlGoodGrid.Visible = True
        PnlGoodGrid.BringToFront()
        DgGoodsDet.Focus()
    End Sub

    Private Sub BtnGBack1_Click(sender As Object, e As EventArgs) Handles BtnGBack1.Click
        PnlGoodGrid.Visible = False
        CalcInvoice()
        TxtDiscR.Focus()
    End Sub

    ''' <summary>Opens the goods master list to pick the goods of a new line.</summary>
    Private Sub OpenGoodsHelp()
        PnlGoods.Visible = True
        PnlGoods.BringToFront()
        If DgGoods.RowCount > 0 Then DgGoods.Item(DgHGName.Name, 0).Selected = True
        DgGoods.Focus()
    End Sub

    Private Sub BtnPartyBack_Click(sender As Object, e As EventArgs) Handles BtnPartyBack.Click
        PnlGoods.Visible = False
        DgGoodsDet.Focus()
    End Sub

    Private Sub BtnPNew_Click(sender As Object, e As EventArgs) Handles BtnPNew.Click
        GGoods.Show()
    End Sub

    Private Sub BtnPMod_Click(sender As Object, e As EventArgs) Handles BtnPMod.Click
        GGoods.Show()
    End Sub

    ''' <summary>Enter on the goods list adds a line of that goods (quantity 1) to the invoice.</summary>
    Private Sub DgGoods_KeyDown(sender As Object, e As KeyEventArgs) Handles DgGoods.KeyDown
        If e.KeyCode = Keys.Enter AndAlso DgGoods.CurrentRow IsNot Nothing Then
            e.Handled = True
            AddGoodsLine(Val(DgGoods.CurrentRow.Cells(DgHGSrNo.Name).Value & ""), 1, 0)
            BtnPartyBack_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            BtnPartyBack_Click(sender, e)
        End If
    End Sub

    ''' <summary>Adds a line of the goods GoodsId (its name and GST rate from the master).</summary>
    Public Function AddGoodsLine(GoodsId As Integer, Qty As Double, Rate As Double) As Integer
        If GoodsId <= 0 Then Return -1
        Dim i As Integer = DgGoodsDet.Rows.Add(1)
        DgGoodsDet(DgGGOODS.Name, i).Value = GoodsId
        DgGoodsDet(DgGNAME.Name, i).Value = GetValue(structC.Con, "SELECT NAME FROM GGOODS WHERE SRNO = " & GoodsId, True)
        DgGoodsDet(DgGstRate.Name, i).Value = Val(GetValue(structC.Con, "SELECT GSTRT FROM GGOODS WHERE SRNO = " & GoodsId, True))
        DgGoodsDet(DgGUnit.Name, i).Value = GetValue(structC.Con, "SELECT UTYPESTR FROM GGOODS WHERE SRNO = " & GoodsId, True)
        DgGoodsDet(DgGrossQty.Name, i).Value = Qty
        DgGoodsDet(DgDedRt.Name, i).Value = 0
        DgGoodsDet(DgRATEWOTAX.Name, i).Value = Rate
        DgGoodsDet(DgGDisc.Name, i).Value = 0
        DgGoodsDet(DgDISCAMT.Name, i).Value = 0
        DgGoodsDet(DgGRem.Name, i).Value = ""
        DisableCtrlG()
        DgGoodsDet.CurrentCell = DgGoodsDet(DgRATEWOTAX.Name, i)
        Return i
    End Function

    Private Sub DgGoodsDet_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgGoodsDet.CellEndEdit
        If e.RowIndex < 0 Then Exit Sub
        ' A discount typed as an amount replaces the rate; a rate recomputes the amount.
        If e.ColumnIndex = DgDISCAMT.Index Then DgGoodsDet(DgGDisc.Name, e.RowIndex).Value = 0
        CalcInvoice()
    End Sub

    Private Sub DgGoodsDet_KeyDown(sender As Object, e As KeyEventArgs) Handles DgGoodsDet.KeyDown
        If e.KeyCode = Keys.Insert Or (e.KeyCode = Keys.Enter And (DgGoodsDet.CurrentRow Is Nothing OrElse DgGoodsDet.CurrentRow.IsNewRow)) Then
            e.Handled = True
            OpenGoodsHelp()
        ElseIf e.KeyCode = Keys.Delete And GoodsLineCount() > 0 Then
            e.Handled = True
            BtnGRem_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            BtnGBack1_Click(sender, e)
        End If
    End Sub
#End Region

#Region "Computation"
    ''' <summary>
    ''' Works out the invoice. Goods lines: quantity = gross quantity less the deduction rate,
    ''' value = quantity x rate less the line discount; their sum is the gross value (TxtDISCV).
    ''' Then: discount (rate or amount) -> after discount; invoice discount -> taxable value; tax
    ''' at the GST rate (each line's own rate for goods) split CGST/SGST within the state or IGST
    ''' across states; charges with tax at their own rate; round-off by cboRndType; total.
    ''' </summary>
    Public Sub CalcInvoice()
        Static Busy As Boolean
        If Busy Then Exit Sub
        Busy = True
        Try
            Dim Inter As Boolean = (CboBTYPE.SelectedIndex = 2)
            If PnlValSummary.Visible Then
                TxtSTotInv.Text = Math.Round(TxtSTaxable.Value + TxtSTaxamt.Value + TxtSAddChrg.Value, 2)
                CalcCommission(TxtSTaxable.Value)
                Exit Sub
            End If
            ' The grid keeps a blank entry row at its end (AllowUserToAddRows); it is no line.
            Dim Goods As Boolean = (CboGoodsYN.SelectedIndex = 0 And GoodsLineCount() > 0)
            Dim LineVal(DgGoodsDet.RowCount) As Double, LineTax(DgGoodsDet.RowCount) As Double
            Dim Gross As Double = 0
            If Goods Then
                For i As Integer = 0 To DgGoodsDet.RowCount - 1
                    If DgGoodsDet.Rows(i).IsNewRow Then Continue For
                    Dim GQty As Double = Val(DgGoodsDet(DgGrossQty.Name, i).Value & "")
                    Dim Qty As Double = Math.Round(GQty - GQty * Val(DgGoodsDet(DgDedRt.Name, i).Value & "") / 100, 3)
                    Dim Rate As Double = Val(DgGoodsDet(DgRATEWOTAX.Name, i).Value & "")
                    Dim Tot As Double = Math.Round(Qty * Rate, 2)
                    Dim Disc As Double = IIf(Val(DgGoodsDet(DgGDisc.Name, i).Value & "") > 0, Math.Round(Tot * Val(DgGoodsDet(DgGDisc.Name, i).Value & "") / 100, 2), Val(DgGoodsDet(DgDISCAMT.Name, i).Value & ""))
                    DgGoodsDet(DgQTY.Name, i).Value = Qty
                    DgGoodsDet(DgGTOTWOTAX.Name, i).Value = Tot
                    DgGoodsDet(DgGTOT1.Name, i).Value = Tot
                    DgGoodsDet(DgDISCAMT.Name, i).Value = Disc
                    LineVal(i) = Tot - Disc
                    DgGoodsDet(DgGROSSWOTAX.Name, i).Value = LineVal(i)
                    Gross += LineVal(i)
                Next
                TxtDISCV.Text = Math.Round(Gross, 2)
            Else
                Gross = TxtDISCV.Value
            End If
            Dim Disc1 As Double = IIf(TxtDiscR.Value > 0, Math.Round(Gross * TxtDiscR.Value / 100, 2), TxtDISCA.Value)
            TxtDISCA.Text = Disc1
            Dim AftDisc As Double = Math.Round(Gross - Disc1, 2)
            TxtAmtAftDisc.Text = AftDisc
            Dim InvDisc As Double = TxtDiscAmtI.Value
            Dim Taxable As Double = Math.Round(AftDisc - InvDisc, 2)
            TxtAmtAftInvDisc.Text = Taxable
            ' Tax before the invoice discount (C), the part the invoice discount takes off (d).
            Dim Tax As Double = 0, TaxD As Double = 0
            If Goods Then
                For i As Integer = 0 To DgGoodsDet.RowCount - 1
                    If DgGoodsDet.Rows(i).IsNewRow Then Continue For
                    Dim Share As Double = IIf(Gross <> 0, LineVal(i) / Gross, 0)
                    Dim LAft As Double = Math.Round(LineVal(i) - Disc1 * Share, 2)
                    Dim LInv As Double = Math.Round(InvDisc * Share, 2)
                    Dim R As Double = Val(DgGoodsDet(DgGstRate.Name, i).Value & "")
                    Dim LTax As Double = Math.Round(LAft * R / 100, 2), LTaxD As Double = Math.Round(LInv * R / 100, 2)
                    DgGoodsDet(DgDISCAMTINV.Name, i).Value = LInv
                    DgGoodsDet(DgGROSSWOTAXInv.Name, i).Value = LAft - LInv
                    DgGoodsDet(DgGTAXABLE.Name, i).Value = LAft - LInv
                    DgGoodsDet(DgCGSTRT.Name, i).Value = IIf(Inter, 0, R / 2)
                    DgGoodsDet(DgSGSTRT.Name, i).Value = IIf(Inter, 0, R / 2)
                    DgGoodsDet(DgIGSTRT.Name, i).Value = IIf(Inter, R, 0)
                    DgGoodsDet(DgCGST.Name, i).Value = IIf(Inter, 0, Math.Round(LTax / 2, 2))
                    DgGoodsDet(DgSGST.Name, i).Value = IIf(Inter, 0, Math.Round(LTax / 2, 2))
                    DgGoodsDet(DgIGST.Name, i).Value = IIf(Inter, LTax, 0)
                    DgGoodsDet(DgdCGST.Name, i).Value = IIf(Inter, 0, Math.Round(LTaxD / 2, 2))
                    DgGoodsDet(DgdSGST.Name, i).Value = IIf(Inter, 0, Math.Round(LTaxD / 2, 2))
                    DgGoodsDet(DgdIGST.Name, i).Value = IIf(Inter, LTaxD, 0)
                    DgGoodsDet(DgAMTWITHTAX1.Name, i).Value = Math.Round(LAft - LInv + LTax - LTaxD, 2)
                    Tax += LTax : TaxD += LTaxD
                Next
            Else
                Tax = Math.Round(AftDisc * TxtGSTRate1.Value / 100, 2)
                TaxD = Math.Round(InvDisc * TxtGSTRate1.Value / 100, 2)
            End If
            TxtCGST.Text = IIf(Inter, 0, Math.Round(Tax / 2, 2)) : TxtSGST.Text = TxtCGST.Text : TxtIGST.Text = IIf(Inter, Tax, 0)
            TxtdCGST.Text = IIf(Inter, 0, Math.Round(TaxD / 2, 2)) : TxtdSGST.Text = TxtdCGST.Text : TxtdIGST.Text = IIf(Inter, TaxD, 0)
            Dim Chrg As Double = TxtAddChrg.Value
            Dim TaxC As Double = Math.Round(Chrg * TxtAdChrRate.Value / 100, 2)
            TxtcCGST.Text = IIf(Inter, 0, Math.Round(TaxC / 2, 2)) : TxtcSGST.Text = TxtcCGST.Text : TxtcIGST.Text = IIf(Inter, TaxC, 0)
            TxtTaxonChrg.Text = TaxC
            TxtTCGST.Text = Math.Round(TxtCGST.Value - TxtdCGST.Value + TxtcCGST.Value, 2)
            TxtTSGST.Text = Math.Round(TxtSGST.Value - TxtdSGST.Value + TxtcSGST.Value, 2)
            TxtTIGST.Text = Math.Round(TxtIGST.Value - TxtdIGST.Value + TxtcIGST.Value, 2)
            TxtTotTax.Text = Math.Round(TxtTCGST.Value + TxtTSGST.Value + TxtTIGST.Value, 2)
            TxtAmtWithTax.Text = Math.Round(Taxable + TxtTotTax.Value, 2)
            Dim Total As Double = Math.Round(TxtAmtWithTax.Value + Chrg, 2)
            Dim Rounded As Double = Total
            Select Case cboRndType.SelectedIndex
                Case RND_CLOSEST : Rounded = Math.Round(Total, 0, MidpointRounding.AwayFromZero)
                Case RND_UP : Rounded = Math.Ceiling(Total)
                Case RND_DOWN : Rounded = Math.Floor(Total)
                Case RND_NO : Rounded = Total
                Case Else : Rounded = Total + TxtRNDOFF.Value ' manual: the typed round-off
            End Select
            If cboRndType.SelectedIndex >= 0 And cboRndType.SelectedIndex <= RND_NO Then TxtRNDOFF.Text = Math.Round(Rounded - Total, 2)
            TxtAMOUNT.Text = Math.Round(Rounded, 2)
            CalcCommission(Taxable)
        Catch
        Finally
            Busy = False
        End Try
    End Sub

    ''' <summary>The agent's commission: the rate as a percent of the taxable value.</summary>
    Private Sub CalcCommission(Taxable As Double)
        If TxtCommRt.Value <> 0 Then TxtCommAmt.Text = Math.Round(Taxable * TxtCommRt.Value / 100, 2)
    End Sub

    Private Sub Value_Leave(sender As Object, e As EventArgs) Handles TxtAdChrRate.Leave, TxtAddChrg.Leave, TxtCGST.Leave, TxtSGST.Leave, TxtIGST.Leave,
        TxtCommRt.Leave, TxtDISCA.Leave, TxtDISCV.Leave, TxtDiscAmtI.Leave, TxtGSTRate1.Leave, TxtRNDOFF.Leave, TxtSAddChrg.Leave, TxtSTaxable.Leave,
        TxtSTaxamt.Leave, TxtcCGST.Leave, TxtcIGST.Leave, TxtcSGST.Leave, TxtdCGST.Leave, TxtdIGST.Leave, TxtdSGST.Leave
        ' A discount amount typed by hand replaces the discount rate.
        If sender Is TxtDISCA Then TxtDiscR.Text = 0
        CalcInvoice()
    End Sub

    Private Sub TxtDiscR_Leave(sender As Object, e As EventArgs) Handles TxtDiscR.Leave
        If TxtDiscR.Value = 0 Then TxtDISCA.Text = 0
        CalcInvoice()
    End Sub

    Private Sub Combo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboBTYPE.SelectedIndexChanged, cboRndType.SelectedIndexChanged
        TxtRNDOFF.Enabled = (cboRndType.SelectedIndex = 4)
        CalcInvoice()
    End Sub

    Private Sub CboGoodsYN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboGoodsYN.SelectedIndexChanged
        ' With goods the gross value is the lines' sum, and the single GST rate does not apply.
        BtnGDet.Enabled = (CboGoodsYN.SelectedIndex = 0)
        TxtDISCV.Enabled = (CboGoodsYN.SelectedIndex <> 0)
        TxtGSTRate1.Enabled = (CboGoodsYN.SelectedIndex <> 0)
        CalcInvoice()
    End Sub

    Private Sub Combo_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBTYPE.KeyDown, CboCommType.KeyDown, CboGoodsYN.KeyDown, cboPplace.KeyDown, cboRndType.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>The due date follows the invoice date and the credit days.</summary>
    Private Sub DtDATE_Leave(sender As Object, e As EventArgs) Handles DtDATE.Leave, TxtNDays.Leave
        If DtDATE.IsBlankDate("", False) Then Exit Sub
        DtDue.Text = DtDATE.AddDaysInDate(TxtNDays.Value, DtDATE.Text)
    End Sub
#End Region

End Class
End Namespace
