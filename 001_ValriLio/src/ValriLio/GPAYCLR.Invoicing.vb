Imports System.Data.OleDb
Imports mySWTOOL.melraRel

Namespace ValriLio
''' <summary>
''' The agency's customer payment voucher: the parts the sources lack. A voucher (GINVPAID) records
''' a customer's payment to a supplier, cleared against that pair's agency invoices (GNINVOICE) in
''' lines (GINVPAIDDET); an invoice's pending amount is its value less what every voucher has
''' cleared or deducted on it. The agent's commission on the voucher is cleared in GVPAID entries.
''' </summary>
Partial Public Class GPAYCLR
    Inherits System.Windows.Forms.Form

    ''' <summary>GVPAID.FLAG of the commission clearances this form writes.</summary>
    Private Const COMMISSIONFLAG As Integer = 1

    Private Sub GPAYCLR_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Tool.SetFrmLocation(Me, -1, -1, -1, True)
            IPFlag = COMMISSIONFLAG
            For Each H In {TxtCSupnm, TxtCCustNm, TxtFSupnm, TxtFCustNm}
                H.DbSourcePath = Tool.YEARPATH
            Next
            TxtCSupnm.DbCondition = " TYPE = " & Transactions.T_SUPPLIER & " OR VIEWCS = 'Y'"
            TxtFSupnm.DbCondition = TxtCSupnm.DbCondition
            TxtCCustNm.DbCondition = " TYPE = " & Transactions.T_CUSTOMER & " OR VIEWCS = 'Y'"
            TxtFCustNm.DbCondition = TxtCCustNm.DbCondition
            FormSkin.DGridSkin(DGrdLst, -1)
            FormSkin.DGridSkin(DgGoodsDet, -1)
            FormSkin.DGridSkin(DgInv, -1)
            PnlClrEntry.Visible = False : PnlInv.Visible = False : PnlClrDetail.Visible = False
            PnlClrDetGrid.Visible = True
            If CboMonth.Items.Count > 0 Then CboMonth.SelectedIndex = 0
            FillIPAIDGrid()
            DGrdLst.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

#Region "Voucher list"
    ''' <summary>Lists the vouchers of the month (CboMonth) and of the supplier/customer filters.</summary>
    Private Sub FillIPAIDGrid()
        Try
            DGrdLst.Rows.Clear()
            Dim Cmd As New OleDbCommand("SELECT * FROM GINVPAID ORDER BY IDATE,VCHRNO", structY.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            While Dr.Read
                If CboMonth.SelectedIndex > 0 Then
                    Dim Mon As Integer = Val(Mid(Dr("IDATE").ToString, 5, 2))
                    If Mon <> IIf(CboMonth.SelectedIndex <= 9, CboMonth.SelectedIndex + 3, CboMonth.SelectedIndex - 9) Then Continue While
                End If
                If TxtFSupnm.Text.Trim <> "" AndAlso Val(Dr("SUPID") & "") <> Val(TxtFSupnm.HelpValues(TxtFSupnm.HelpValues.Length - 1) & "") Then Continue While
                If TxtFCustNm.Text.Trim <> "" AndAlso Val(Dr("CUSTID") & "") <> Val(TxtFCustNm.HelpValues(TxtFCustNm.HelpValues.Length - 1) & "") Then Continue While
                Dim i As Integer = DGrdLst.Rows.Add(1)
                UpdtListRow(i, Dr)
            End While
            DisposeCmd(Cmd, Dr, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GINVPAID")
        End Try
        DisableCtrlIP()
    End Sub

    ''' <summary>Row i of the list from a GINVPAID record.</summary>
    Private Sub UpdtListRow(i As Integer, Dr As OleDbDataReader)
        Dim F = Function(Name As String) As Object
                    Try
                        Return IIf(IsDBNull(Dr(Name)), "", Dr(Name))
                    Catch
                        Return ""
                    End Try
                End Function
        Dim R As DataGridViewRow = DGrdLst.Rows(i)
        R.Cells(DgCSrNo.Name).Value = F("SRNO")
        R.Cells(DgMARK.Name).Value = False
        R.Cells(DgCDate.Name).Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(F("IDATE").ToString)
        R.Cells(DgCVoucherNo.Name).Value = F("VCHRNO")
        R.Cells(DgCSupId.Name).Value = Val(F("SUPID") & "")
        R.Cells(DgCCustId.Name).Value = Val(F("CUSTID") & "")
        R.Cells(DgCSupNm.Name).Value = F("SUPNM")
        R.Cells(DgCCustNm.Name).Value = F("CUSTNM")
        R.Cells(DgCRECAmt.Name).Value = Val(F("TRECAMT") & "")
        R.Cells(DgCCDAmt.Name).Value = Val(F("TCDAMT") & "")
        R.Cells(DgCRGAmt.Name).Value = Val(F("TRGAMT") & "")
        R.Cells(DgCRDAmt.Name).Value = Val(F("TRDAMT") & "")
        R.Cells(DgCBCAmt.Name).Value = Val(F("TBCAMT") & "")
        R.Cells(DgCCCAmt.Name).Value = Val(F("TCOMCHRG") & "")
        R.Cells(DgTotDed.Name).Value = Val(F("TCDAMT") & "") + Val(F("TRGAMT") & "") + Val(F("TRDAMT") & "") + Val(F("TBCAMT") & "") + Val(F("TCOMCHRG") & "")
        R.Cells(DgCCLRAmt.Name).Value = Val(F("TCLRAMT") & "")
        R.Cells(DgCAmount.Name).Value = Val(F("AMOUNT") & "")
        R.Cells(DgCPendAmt.Name).Value = Val(F("TPENDAMT") & "")
        R.Cells(DgCAgCommRt.Name).Value = Val(F("AGCOMMRT") & "")
        R.Cells(DgCAgComm.Name).Value = Val(F("TAGCOMM") & "")
        R.Cells(DgPAGDED.Name).Value = Val(F("PAGDED") & "")
        R.Cells(DgPCLRAMT.Name).Value = Val(F("PCLRAMT") & "")
        R.Cells(DgPPendAmt.Name).Value = Val(F("PPENDAMT") & "")
        R.Cells(DgSTATUS.Name).Value = Val(F("STATUS") & "")
        R.Cells(DgStatusStr.Name).Value = F("STATUSSTR")
        R.Cells(DgCMode.Name).Value = F("CMODE")
        R.Cells(DgBankNm.Name).Value = F("BANKNM")
        R.Cells(DgCHQNO.Name).Value = F("CHQNO")
        R.Cells(DgCHQDATE.Name).Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(F("CHQDATE").ToString)
        R.Cells(DgCINVFLG.Name).Value = F("CINVFLG")
        R.Cells(DgCREMARK.Name).Value = F("REMARK")
        R.Cells(DgCRGLRNo.Name).Value = F("RGLRNO")
        R.Cells(DgCRGLRDATE.Name).Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(F("RGLRDATE").ToString)
        R.Cells(DgCRGTRNAME.Name).Value = F("RGTRNAME")
    End Sub

    Private Sub DisableCtrlIP()
        Dim Any As Boolean = DGrdLst.RowCount > 0
        BtnClrMod.Enabled = Any : BtnClrRem.Enabled = Any : BtnBClr.Enabled = Any
        BtnPrintInv.Enabled = Any : BtnPrnt.Enabled = Any
        BtnClrNew.Enabled = True
        Dim Tot As Double = 0
        For i As Integer = 0 To DGrdLst.RowCount - 1
            Tot += Val(DGrdLst(DgCRECAmt.Name, i).Value & "")
        Next
        LblCTotPaidAmt.Text = Tot
    End Sub
#End Region

#Region "Voucher entry"
    Private Sub BtnClrNew_Click(sender As Object, e As EventArgs) Handles BtnClrNew.Click
        IPModifyFlag = False
        IPAIDTabID = 0 : SupId = 0 : CustID = 0 : SUgroupId = 0 : CUgroupId = 0
        IProwid = DGrdLst.RowCount
        For Each T In {TxtCVoucherNo, TxtCRemark, TxtBankNm, TxtChqNo, TxtRGLRNo, TxtRGTransName}
            T.Text = ""
        Next
        For Each T In {TxtCRecAmt, TxtCCDAmt, TxtCRDAmt, TxtCRGAmt, TxtCBCAmt, TxtCCCAmt, TxtCCLRAmt, TxtGoodsAMT, TxtCTaxable, TxtCAgCommRt, TxtCAgComm, TxtCTCharge}
            T.Text = "0"
        Next
        TxtCSupnm.Text = "" : TxtCSupnm.SetHelpValue(0)
        TxtCCustNm.Text = "" : TxtCCustNm.SetHelpValue(0)
        LblSupGSTNo.Text = "" : LblSupState.Text = "" : LblPGstNo.Text = "" : LblCustState.Text = "" : LblSupGrp.Text = "" : LblCustGrp.Text = ""
        DtCDate.SetDateInShowFormat(DateTodayStr, False)
        DtChqDate.Text = "" : DtRGLRdate.Text = ""
        TxtCVoucherNo.Text = Val(GetValue(structY.Con, "SELECT MAX(VAL(VCHRNO)) FROM GINVPAID", True)) + 1
        CboMode.Enabled = True
        If CboMode.Items.Count > 0 Then CboMode.SelectedIndex = 0
        ChkInvEntry.Checked = False
        ' The grid's own new-row (AllowUserToAddRows) is the blank line to pick an invoice in.
        DgGoodsDet.Rows.Clear()
        ShowClrEntry()
    End Sub

    Private Sub BtnClrMod_Click(sender As Object, e As EventArgs) Handles BtnClrMod.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        IProwid = DGrdLst.CurrentRow.Index
        ShowIPaidRecord()
        IPModifyFlag = True
        ShowClrEntry()
    End Sub

    Private Sub ShowClrEntry()
        PnlClrEntry.Visible = True
        PnlClrEntry.Enabled = True
        PnlClrEntry.BringToFront()
        PnlClrDetGrid.Visible = False
        DtCDate.Focus()
    End Sub

    Private Sub BtnClrRem_Click(sender As Object, e As EventArgs) Handles BtnClrRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        DGrdLst.Focus()
        If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        IPAIDTabID = DGrdLst.CurrentRow.Cells(DgCSrNo.Name).Value
        SupId = Val(DGrdLst.CurrentRow.Cells(DgCSupId.Name).Value & "")
        CustID = Val(DGrdLst.CurrentRow.Cells(DgCCustId.Name).Value & "")
        PayReverse(IPAIDTabID)
        DBQuery(structY.Con, "DELETE FROM GVPAID WHERE FLAG = " & IPFlag & " AND SLINK = " & IPAIDTabID, True, True, "")
        DBQuery(structY.Con, "DELETE FROM GINVPAID WHERE SRNO = " & IPAIDTabID, True, True, "")
        UpdtInvClrPendAmt()
        DGrdLst.Rows.RemoveAt(DGrdLst.CurrentRow.Index)
        IPAIDTabID = 0 : SupId = 0 : CustID = 0
        DisableCtrlIP()
    End Sub

    ''' <summary>Takes the voucher's clearance lines away (before they are written again, or on removal).</summary>
    Private Sub PayReverse(ByVal VoucherId As Integer)
        DBQuery(structY.Con, "DELETE FROM GINVPAIDDET WHERE IPSRNO = " & VoucherId, True, True, "")
    End Sub

    Private Sub BtnClrDetSave_Click(sender As Object, e As EventArgs) Handles BtnClrDetSave.Click
        Try
            If Not PnlClrEntry.Visible Then Exit Sub
            ViewSupplierDetail() : ViewCustomerDetail()
            CalInvTotal()
            If DtCDate.IsBlankDate("", False) Then
                MsgBox("PLEASE ENTER VOUCHER DATE !", MsgBoxStyle.Information, "ERROR") : DtCDate.Focus() : Exit Sub
            ElseIf TxtCVoucherNo.Text.Trim = "" Then
                MsgBox("PLEASE GIVE VOUCHER NO. !", MsgBoxStyle.Information, "ERROR") : TxtCVoucherNo.Focus() : Exit Sub
            ElseIf SupId <= 0 Then
                MsgBox("PLEASE SELECT SUPPLIER FROM THE LIST !", MsgBoxStyle.Information, "ERROR") : TxtCSupnm.Focus() : Exit Sub
            ElseIf CustID <= 0 Then
                MsgBox("PLEASE SELECT CUSTOMER FROM THE LIST !", MsgBoxStyle.Information, "ERROR") : TxtCCustNm.Focus() : Exit Sub
            ElseIf TxtCRecAmt.Value <= 0 Then
                MsgBox("PLEASE ENTER RECEIVED AMOUNT !", MsgBoxStyle.Information, "ERROR") : TxtCRecAmt.Focus() : Exit Sub
            End If
            If Val(GetValue(structY.Con, "SELECT SRNO FROM GINVPAID WHERE VCHRNO = '" & TxtCVoucherNo.Text.Trim.Replace("'", "''") & "'" & IIf(IPModifyFlag, " AND SRNO <> " & IPAIDTabID, ""), True)) > 0 Then
                MsgBox("Duplicate Voucher is Not Allowed !", MsgBoxStyle.Critical, "ERROR") : TxtCVoucherNo.Focus() : Exit Sub
            End If
            If Not IPModifyFlag Then
                IPAIDTabID = GetNextId(structY.Con, "GINVPAID", -1)
                If Not DBQueryP(structY.Con, "INSERT INTO GINVPAID (SRNO,STATUS,STATUSSTR,PAGDED,PCLRAMT,PPENDAMT) VALUES (?,?,?,?,?,?)", IPAIDTabID, NOCLR, "", 0, 0, 0) Then Exit Sub
            End If
            Dim Cols As New List(Of KeyValuePair(Of String, Object)) From {
                New KeyValuePair(Of String, Object)("IDATE", DtCDate.SetDateInSaveFormat()),
                New KeyValuePair(Of String, Object)("VCHRNO", TxtCVoucherNo.Text.Trim),
                New KeyValuePair(Of String, Object)("SUPID", SupId),
                New KeyValuePair(Of String, Object)("SUPNM", TxtCSupnm.Text.Trim),
                New KeyValuePair(Of String, Object)("SGROUPID", SUgroupId),
                New KeyValuePair(Of String, Object)("SUPGNM", LblSupGrp.Text.Trim),
                New KeyValuePair(Of String, Object)("CUSTID", CustID),
                New KeyValuePair(Of String, Object)("CUSTNM", TxtCCustNm.Text.Trim),
                New KeyValuePair(Of String, Object)("CGROUPID", CUgroupId),
                New KeyValuePair(Of String, Object)("CUSTGNM", LblCustGrp.Text.Trim),
                New KeyValuePair(Of String, Object)("REMARK", TxtCRemark.Text.Trim),
                New KeyValuePair(Of String, Object)("CMODE", CboMode.Text),
                New KeyValuePair(Of String, Object)("BANKNM", TxtBankNm.Text.Trim),
                New KeyValuePair(Of String, Object)("CHQNO", TxtChqNo.Text.Trim),
                New KeyValuePair(Of String, Object)("CHQDATE", DtChqDate.SetDateInSaveFormat()),
                New KeyValuePair(Of String, Object)("CINVFLG", IIf(ChkInvEntry.Checked, "Y", "N")),
                New KeyValuePair(Of String, Object)("TRECAMT", TxtCRecAmt.Value),
                New KeyValuePair(Of String, Object)("TCDAMT", TxtCCDAmt.Value),
                New KeyValuePair(Of String, Object)("TRDAMT", TxtCRDAmt.Value),
                New KeyValuePair(Of String, Object)("TRGAMT", TxtCRGAmt.Value),
                New KeyValuePair(Of String, Object)("TBCAMT", TxtCBCAmt.Value),
                New KeyValuePair(Of String, Object)("TCOMCHRG", TxtCCCAmt.Value),
                New KeyValuePair(Of String, Object)("TCLRAMT", TxtCCLRAmt.Value),
                New KeyValuePair(Of String, Object)("AMOUNT", TxtGoodsAMT.Value),
                New KeyValuePair(Of String, Object)("TPENDAMT", TxtCTaxable.Value),
                New KeyValuePair(Of String, Object)("AGCOMMRT", TxtCAgCommRt.Value),
                New KeyValuePair(Of String, Object)("TAGCOMM", TxtCAgComm.Value),
                New KeyValuePair(Of String, Object)("RGLRNO", TxtRGLRNo.Text.Trim),
                New KeyValuePair(Of String, Object)("RGLRDATE", DtRGLRdate.SetDateInSaveFormat()),
                New KeyValuePair(Of String, Object)("RGTRNAME", TxtRGTransName.Text.Trim)}
            Dim Sql As String = "UPDATE GINVPAID SET " & String.Join(",", Cols.Select(Function(C) "[" & C.Key & "] = ?")) & " WHERE SRNO = ?"
            Dim Vals As List(Of Object) = Cols.Select(Function(C) C.Value).ToList
            Vals.Add(IPAIDTabID)
            If Not DBQueryP(structY.Con, Sql, Vals.ToArray) Then Exit Sub
            UpdtDBNullField(structY.Con, "GINVPAID", " SRNO=" & IPAIDTabID)
            SaveInvoiceDetail()
            ' The commission still to clear follows the voucher's commission.
            DBQuery(structY.Con, "UPDATE GINVPAID SET PPENDAMT = " & TxtCAgComm.Value & " - PAGDED - PCLRAMT WHERE SRNO = " & IPAIDTabID, False, True, "")
            Dim Cmd As New OleDbCommand("SELECT * FROM GINVPAID WHERE SRNO = " & IPAIDTabID, structY.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            If Dr.Read Then
                Dim i As Integer = If(IPModifyFlag And IProwid < DGrdLst.RowCount, IProwid, DGrdLst.Rows.Add(1))
                UpdtListRow(i, Dr)
                IProwid = i
            End If
            DisposeCmd(Cmd, Dr, Nothing)
            BackToGrid()
            DisableCtrlIP()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

#Region "Invoices"
    ''' <summary>Puts the voucher's clearance lines in the entry grid (its new-row picks the next invoice).</summary>
    Private Sub FillInvDetail()
        DgGoodsDet.Rows.Clear()
        Try
            Dim Cmd As New OleDbCommand("SELECT * FROM GINVPAIDDET WHERE IPSRNO = " & IPAIDTabID & " ORDER BY SRNO", structY.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            Try
            While Dr.Read
                Dim i As Integer = DgGoodsDet.Rows.Add(1)
                Dim InvId As Integer = Val(Dr("INVSRNO") & "")
                DgGoodsDet(DgINVID.Name, i).Value = InvId
                DgGoodsDet(DgInvNo.Name, i).Value = Dr("INVNO").ToString
                DgGoodsDet(DgINVDATE.Name, i).Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(Dr("INVDATE").ToString)
                DgGoodsDet(DgINVAMT.Name, i).Value = Val(Dr("INVAMT") & "")
                DgGoodsDet(DgGoodsAmt.Name, i).Value = Val(Dr("IGRSAMT") & "")
                DgGoodsDet(DgGCLRAMT.Name, i).Value = Val(Dr("CLRAMT") & "")
                DgGoodsDet(DgGCDAMT.Name, i).Value = Val(Dr("CDAMT") & "")
                DgGoodsDet(DgGRGAMT.Name, i).Value = Val(Dr("RGAMT") & "")
                DgGoodsDet(DgGRDAmt.Name, i).Value = Val(Dr("RDAMT") & "")
                DgGoodsDet(DgGBCAmt.Name, i).Value = Val(Dr("BCAMT") & "")
                DgGoodsDet(DgGComChrg.Name, i).Value = Val(Dr("COMCHRG") & "")
                DgGoodsDet(DgGNetAmt.Name, i).Value = Val(Dr("AMOUNT") & "")
                DgGoodsDet(DgGPendAmt.Name, i).Value = Val(Dr("PENDAMT") & "")
                ' What the other vouchers have cleared and deducted on this invoice.
                Dim Oth As Double() = ClearedOn(InvId, IPAIDTabID)
                DgGoodsDet(DgGOTHCLRAMT.Name, i).Value = Oth(0) + Oth(1)
                DgGoodsDet(DgGFullyClr.Name, i).Value = Val(Dr("PENDAMT") & "") <= 0
                DgGoodsDet(DgRGLRDATE.Name, i).Value = ""
            End While
            Finally
            DisposeCmd(Cmd, Dr, Nothing)
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GINVPAIDDET")
        End Try
    End Sub

    ''' <summary>{cleared, deducted} on the invoice InvId by the vouchers other than ExceptVoucher.</summary>
    Private Shared Function ClearedOn(InvId As Integer, ExceptVoucher As Integer) As Double()
        Dim Where As String = " FROM GINVPAIDDET WHERE INVSRNO = " & InvId & " AND IPSRNO <> " & ExceptVoucher
        Return {Val(GetValue(structY.Con, "SELECT SUM(CLRAMT)" & Where, True)),
                Val(GetValue(structY.Con, "SELECT SUM(CDAMT + RGAMT + RDAMT + BCAMT + COMCHRG)" & Where, True))}
    End Function

    ''' <summary>
    ''' Fills the invoice picker with the supplier and customer's agency invoices and what is
    ''' pending on each (its value less every other voucher's clearances and deductions, less
    ''' this voucher's lines). With PendingOnly only invoices with something pending are listed.
    ''' Returns the number listed.
    ''' </summary>
    Private Function FillInvoice(ByVal PendingOnly As Boolean) As Integer
        DgInv.Rows.Clear()
        If SupId <= 0 Or CustID <= 0 Then Return 0
        Try
            Dim Cmd As New OleDbCommand("SELECT * FROM GNINVOICE WHERE SUPID = " & SupId & " AND CUSTID = " & CustID & " ORDER BY INVDATE,INVNO", structY.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            Try
            While Dr.Read
                Dim InvId As Integer = Val(Dr("SRNO") & "")
                Dim Oth As Double() = ClearedOn(InvId, IPAIDTabID)
                Dim Cur As Double = 0
                ' This voucher's own lines count only while it is being entered.
                For r As Integer = 0 To IIf(PnlClrEntry.Visible, DgGoodsDet.RowCount - 1, -1)
                    If Val(DgGoodsDet(DgINVID.Name, r).Value & "") = InvId Then Cur += Val(DgGoodsDet(DgGCLRAMT.Name, r).Value & "")
                Next
                Dim Pend As Double = Math.Round(Val(Dr("AMOUNT") & "") - Oth(0) - Oth(1) - Cur, 2)
                If PendingOnly And Pend <= 0 Then Continue While
                Dim i As Integer = DgInv.Rows.Add(1)
                DgInv(DgHInvID.Name, i).Value = InvId
                DgInv(DgHInvDate.Name, i).Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(Dr("INVDATE").ToString)
                DgInv(DgHInvNo.Name, i).Value = Dr("INVNO").ToString
                DgInv(DgHBTYPE.Name, i).Value = IIf(Val(Dr("BTYPE") & "") = 2, "I", "S")
                DgInv(DgHInvAmt.Name, i).Value = Val(Dr("AMOUNT") & "")
                DgInv(DgHPendAmt.Name, i).Value = Pend
                DgInv(DgHCurCAMT.Name, i).Value = Cur
                DgInv(DgHOthCAMT.Name, i).Value = Oth(0)
                DgInv(DgHDed.Name, i).Value = Oth(1)
                DgInv(DgHCustId.Name, i).Value = CustID
                DgInv(DgHSupId.Name, i).Value = SupId
            End While
            Finally
            DisposeCmd(Cmd, Dr, Nothing)
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GNINVOICE")
        End Try
        Return DgInv.RowCount
    End Function

    ''' <summary>
    ''' Picks the invoice InvId into the voucher's blank line and clears Amount on it (the whole
    ''' pending amount when Amount is below 0), as Enter on the picker and the amount cell do.
    ''' </summary>
    Public Sub ClearInvoice(InvId As Integer, Amount As Double)
        If FillInvoice(False) = 0 Then Exit Sub
        Dim h As DataGridViewRow = DgInv.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(R) Val(R.Cells(DgHInvID.Name).Value & "") = InvId)
        If h Is Nothing Then Exit Sub
        Dim i As Integer = DgGoodsDet.Rows.Add(1)
        DgGoodsDet(DgINVID.Name, i).Value = InvId
        DgGoodsDet(DgInvNo.Name, i).Value = h.Cells(DgHInvNo.Name).Value
        DgGoodsDet(DgINVDATE.Name, i).Value = h.Cells(DgHInvDate.Name).Value
        DgGoodsDet(DgINVAMT.Name, i).Value = h.Cells(DgHInvAmt.Name).Value
        DgGoodsDet(DgGoodsAmt.Name, i).Value = Val(GetValue(structY.Con, "SELECT AMTAFTINVDISC FROM GNINVOICE WHERE SRNO = " & InvId, True))
        DgGoodsDet(DgGOTHCLRAMT.Name, i).Value = Val(h.Cells(DgHOthCAMT.Name).Value & "") + Val(h.Cells(DgHDed.Name).Value & "")
        DgGoodsDet(DgGFullyClr.Name, i).Value = Amount < 0
        ' In full: what is pending on it (nothing deducted on this line yet).
        DgGoodsDet(DgGCLRAMT.Name, i).Value = IIf(Amount < 0, Val(h.Cells(DgHPendAmt.Name).Value & ""), Amount)
        For Each C In {DgGCDAMT, DgGRGAMT, DgGRDAmt, DgGBCAmt, DgGComChrg}
            DgGoodsDet(C.Name, i).Value = 0
        Next
        ' As CalGridInv works out the current line.
        Dim Net As Double = Val(DgGoodsDet(DgINVAMT.Name, i).Value & "")
        DgGoodsDet(DgGNetAmt.Name, i).Value = Net
        DgGoodsDet(DgGPendAmt.Name, i).Value = Math.Round(Net - Val(DgGoodsDet(DgGOTHCLRAMT.Name, i).Value & "") - Val(DgGoodsDet(DgGCLRAMT.Name, i).Value & ""), 2)
        CalInvTotal()
    End Sub

    ''' <summary>
    ''' After a voucher changes, what is cleared and pending on the invoice is worked out again
    ''' from every voucher's lines (the lines of this invoice are brought in step).
    ''' </summary>
    Private Sub RectifyInvoiceClearance(InvId As Integer)
        RectifyAgencyInvoice(InvId)
    End Sub

    ''' <summary>
    ''' The same for any caller (the data rectifier's agency step can use it): the invoice InvId's
    ''' clearance lines and its CLRAMT / PENDAMT worked out again from every voucher.
    ''' </summary>
    Public Shared Sub RectifyAgencyInvoice(InvId As Integer)
        Dim Amount As Double = Val(GetValue(structY.Con, "SELECT AMOUNT FROM GNINVOICE WHERE SRNO = " & InvId, True))
        Dim Done As Double() = ClearedOn(InvId, -1)
        ' Each line's pending amount is the invoice's value less everything cleared or deducted
        ' on it up to and including that voucher.
        Dim Cmd As New OleDbCommand("SELECT D.SRNO, P.IDATE FROM GINVPAIDDET D, GINVPAID P WHERE D.IPSRNO = P.SRNO AND D.INVSRNO = " & InvId & " ORDER BY P.IDATE, D.SRNO", structY.Con)
        Dim Lines As New List(Of Integer)
        Try
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            While Dr.Read : Lines.Add(Val(Dr(0) & "")) : End While
            DisposeCmd(Cmd, Dr, Nothing)
        Catch
        End Try
        Dim Run As Double = Amount
        For Each L In Lines
            Run -= Val(GetValue(structY.Con, "SELECT CLRAMT + CDAMT + RGAMT + RDAMT + BCAMT + COMCHRG FROM GINVPAIDDET WHERE SRNO = " & L, True))
            DBQuery(structY.Con, "UPDATE GINVPAIDDET SET PENDAMT = " & Math.Round(Run, 2) & " WHERE SRNO = " & L, False, True, "")
        Next
        ' The invoice keeps its cleared and pending amounts too (the agency reports read them).
        DBQuery(structY.Con, "UPDATE GNINVOICE SET CLRAMT = " & Done(0) & ", PENDAMT = " & Math.Round(Amount - Done(0) - Done(1), 2) & " WHERE SRNO = " & InvId, False, True, "")
    End Sub

    ''' <summary>Sets the voucher's supplier and customer as their lists' Enter does.</summary>
    Public Sub SetParties(Supplier As Integer, Customer As Integer)
        TxtCSupnm.SetHelpValue(Supplier) : ViewSupplierDetail()
        TxtCCustNm.SetHelpValue(Customer) : ViewCustomerDetail()
    End Sub
#End Region

#Region "Print"
    ''' <summary>
    ''' The payment voucher of list row i filled into the template GNINVCLR.HTML, read into filestr (whose
    ''' tail PrintDetail adds): header, parties and its invoice lines, up to the template's "</body>".
    ''' </summary>
    Private Function PrintInvoice(ByVal i As Integer) As String
        Dim R As DataGridViewRow = DGrdLst.Rows(i)
        Dim PhArr As New ArrayList, Lines As New ArrayList
        filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GNINVCLR.HTML")
        PhArr.Add({"?compname?", CompArr(CNAME)})
        PhArr.Add({"?vno?", R.Cells(DgCVoucherNo.Name).Value & ""})
        PhArr.Add({"?vdt?", R.Cells(DgCDate.Name).Value & ""})
        PhArr.Add({"?mode?", R.Cells(DgCMode.Name).Value & ""})
        PhArr.Add({"?cname?", R.Cells(DgCCustNm.Name).Value & ""})
        PhArr.Add({"?sname?", R.Cells(DgCSupNm.Name).Value & ""})
        PhArr.Add({"?recamt?", Format(Val(R.Cells(DgCRECAmt.Name).Value & ""), "0.00")})
        PhArr.Add({"?rem?", R.Cells(DgCREMARK.Name).Value & ""})
        Try
            Dim Cmd As New OleDbCommand("SELECT * FROM GINVPAIDDET WHERE IPSRNO = " & Val(R.Cells(DgCSrNo.Name).Value & "") & " ORDER BY SRNO", structY.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            While Dr.Read
                Dim Ded As Double = Val(Dr("CDAMT") & "") + Val(Dr("RGAMT") & "") + Val(Dr("RDAMT") & "") + Val(Dr("BCAMT") & "") + Val(Dr("COMCHRG") & "")
                Lines.Add(New Object() {Dr("INVNO").ToString, mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(Dr("INVDATE").ToString), Format(Val(Dr("INVAMT") & ""), "0.00"),
                                        Format(Ded, "0.00"), Format(Val(Dr("CLRAMT") & ""), "0.00"), Format(Val(Dr("PENDAMT") & ""), "0.00")})
            End While
            DisposeCmd(Cmd, Dr, Nothing)
        Catch
        End Try
        PhArr.Add({"DETAIL", New Object() {Lines, "?invno?", "?invdt?", "?invamt?", "?ded?", "?clramt?", "?pendamt?"}})
        Return plbs.PrintReportArr(PhArr, filestr.Substring(0, filestr.IndexOf("</body>")))
    End Function
#End Region

End Class
End Namespace
