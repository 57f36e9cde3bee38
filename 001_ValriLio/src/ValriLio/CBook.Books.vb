Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a blank cash entry. The cash account, date and party of the last saved entry are
    ''' offered again.
    ''' </summary>
    Private Sub BTNNEW_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            If (OptionFlag = BPAYSLIP_CRECEIVED And LAddCash = False) Or (OptionFlag = BCHEQUE_CPAID And LAddCPaid = False) Then
                MsgBox("You can not add detail !", MsgBoxStyle.Information) : Exit Sub
            End If
            LblNewMod.Text = "NEW ENTRY"
            ClearText(Me, Nothing)
            rowid = DGrdLst.RowCount : colid = DGrdLst.Columns(DDgDate.Name).Index
            CBookID = 0 : PartyID = 0 : PType = 0 : PTypeStr = "" : xBillId = 0 : xBillNo = ""
            ModifyFlag = False : IntertFlag = False
            If CashID > 0 Then TxtCash.SetHelpValue(CashID)
            DtDate.SetDateInShowFormat(IIf(LastDate = "", DateTodayStr, LastDate), False)
            TxtAMOUNT.Text = "0"
            PnlCashEntry.Visible = True : PnlCashEntry.BringToFront()
            PnlGrid.Enabled = False
            DtDate.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub btnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        Try
            If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
            If (OptionFlag = BPAYSLIP_CRECEIVED And LModCash = False) Or (OptionFlag = BCHEQUE_CPAID And LModCPaid = False) Then
                MsgBox("You can not modify detail !", MsgBoxStyle.Information) : Exit Sub
            End If
            LblNewMod.Text = "MODIFY ENTRY"
            ModifyFlag = True
            If Not IsNothing(DGrdLst.CurrentCell) Then rowid = DGrdLst.CurrentCell.RowIndex : colid = DGrdLst.CurrentCell.ColumnIndex
            PnlCashEntry.Visible = True : PnlCashEntry.BringToFront()
            PnlGrid.Enabled = False
            ShowRecord()
            DtDate.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the entry of the grid row into the entry panel.
    ''' </summary>
    Private Sub ShowRecord(Optional ByVal xRowId As Integer = -1)
        Try
            If xRowId = -1 Then xRowId = DGrdLst.CurrentRow.Index
            CBookID = DGrdLst.Rows(xRowId).Cells(DgSRNO.Name).Value
            PartyID = DGrdLst.Rows(xRowId).Cells(DgPARTYID.Name).Value
            PType = Val(DGrdLst.Rows(xRowId).Cells(DgTYPE.Name).Value & "")
            CashID = DGrdLst.Rows(xRowId).Cells(DgBANK.Name).Value
            TxtCash.SetHelpValue(CashID)
            DtDate.Text = DGrdLst.Rows(xRowId).Cells(DDgDate.Name).Value
            TxtCHQNO.Text = DGrdLst.Rows(xRowId).Cells(DgCHQNO.Name).Value & ""
            PTypeStr = DGrdLst.Rows(xRowId).Cells(DgPARTYPTY.Name).Value & ""
            TxtParty.Text = DGrdLst.Rows(xRowId).Cells(DgPARTYNM.Name).Value & ""
            PartyID = DGrdLst.Rows(xRowId).Cells(DgPARTYID.Name).Value
            TxtAMOUNT.Text = Math.Abs(Val(DGrdLst.Rows(xRowId).Cells(DgPAMOUNT.Name).Value & ""))
            TxtREMARK.Text = DGrdLst.Rows(xRowId).Cells(DgREMARK.Name).Value & ""
            xBillId = Val(GetValueP(structY.Con, "SELECT BILLID FROM CBOOK WHERE SRNO = ?", CBookID))
            xBillNo = GetValueP(structY.Con, "SELECT BILLNO FROM CBOOK WHERE SRNO = ?", CBookID) & ""
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Takes the effect of the saved entry off BALANCE and the ledger, as BBook does for a bank
    ''' entry.
    ''' </summary>
    Private Sub CBookReverseEff()
        Try
            If CBookID <= 0 Then Exit Sub
            Dim xCmd As New OleDbCommand("SELECT * FROM CBOOK WHERE SRNO = ?", structY.Con)
            xCmd.Parameters.AddWithValue("?", CBookID)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            xDr.Read()
            If xDr.HasRows Then
                Dim PAccHead As Integer = Val(xDr("PARTY") & "")
                Dim CashAccHead As Integer = Val(xDr("BANK") & "")
                Dim xAmt As Double = Math.Abs(Val(xDr("PAMOUNT") & ""))
                If Val(xDr("FLG") & "") = BCHEQUE_CPAID Then
                    PostEntToBal(PAccHead, DEBIT, SUBTRACT, xAmt)
                    PostEntToBal(CashAccHead, CREDIT, SUBTRACT, xAmt)
                Else
                    PostEntToBal(PAccHead, CREDIT, SUBTRACT, xAmt)
                    PostEntToBal(CashAccHead, DEBIT, SUBTRACT, xAmt)
                End If
            End If
            DisposeCmd(xCmd, xDr, Nothing)
            LedgBackEff(L_CASH, CBookID)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "CBookReverseEff")
        End Try
    End Sub

    ''' <summary>
    ''' The cash twin of BBook.UpdtPaymentDetails: stores the payment detail panel on the entry.
    ''' </summary>
    Private Sub UpdtCashPaymentDetails(ByVal xCBookID As Integer, Optional ByVal CYear As Integer = 2014)
        DBQueryP(structY.Con, "UPDATE CBook SET [SOFTUPDATE] = ?,[SOFTINSTALL] = ?,[SOFTLAN] = ?,[SOFTSERVICE] = ?,[DSC] = ?,[OTHER] = ?,[PAYREMARK] = ?,[CYEAR] = ? WHERE [SRNO] = ?",
                 IIf(ChkUpdt.Checked, 1, 0), IIf(ChkInst.Checked, 1, 0), IIf(ChkLan.Checked, 1, 0), IIf(ChkServ.Checked, 1, 0), IIf(chkDSC.Checked, 1, 0), IIf(ChkOther.Checked, 1, 0), txtPayRemark.Text, CYear, xCBookID)
    End Sub

    Private Sub BtnBClr_Click(sender As Object, e As EventArgs) Handles BtnBClr.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        ' Show is modeless, so this form is disabled while the clearance window works on the
        ' selected row's values.
        Me.Enabled = False
        GBClrINVOICE.BOption = "C"
        GBClrINVOICE.PartyName = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value
        GBClrINVOICE.ChequeNo = DGrdLst.CurrentRow.Cells(DgCHQNO.Name).Value
        GBClrINVOICE.BDate = DGrdLst.CurrentRow.Cells(DDgDate.Name).Value
        GBClrINVOICE.BAmount = DGrdLst.CurrentRow.Cells(DgPAMOUNT.Name).Value
        GBClrINVOICE.PartyID = DGrdLst.CurrentRow.Cells(DgPARTYID.Name).Value
        GBClrINVOICE.BankId = DGrdLst.CurrentRow.Cells(DgBANK.Name).Value
        GBClrINVOICE.BlinkId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        GBClrINVOICE.Show()
    End Sub
    Private Sub btnGSTInvClrInside_Click(sender As Object, e As EventArgs) Handles btnGSTInvClrInside.Click
        ' Clearance opens only after a successful save, and it uses the values on screen instead
        ' of the grid row.
        If SaveRecord() = True Then
            ModifyFlag = True
            Me.Enabled = False
            GBClrINVOICE.BOption = "C"
            GBClrINVOICE.PartyName = TxtParty.Text
            GBClrINVOICE.ChequeNo = TxtCHQNO.Text
            GBClrINVOICE.BDate = DtDate.Text
            GBClrINVOICE.BAmount = TxtAMOUNT.Text
            GBClrINVOICE.PartyID = PartyID
            GBClrINVOICE.BankId = CashID
            GBClrINVOICE.BlinkId = CBookID
            GBClrINVOICE.Show()
        End If
    End Sub

End Class
End Namespace
