Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Agency payment voucher clearance ("Agency Voucher Clearance" of the cash and bank books), which
''' no file of the program holds: the agent's commission on the supplier's payment vouchers
''' (GINVPAID, TAGCOMM) is cleared by a receipt of the cash book (BOption "C") or bank book. Each
''' amount is kept as a GVPAID row (FLAG 1, the commission clearances GPAYCLR keeps; SLINK the
''' voucher, BOPT 2 cash / 1 bank, BOPTID the cash or bank account, BLINK the book entry), and the
''' voucher's cleared (PCLRAMT) and pending (PPENDAMT) commission and status follow as GPAYCLR
''' works them out: deductions (PAGDED) count towards clearing.
''' </summary>
Public Class GBNClrINVOICE
    Inherits System.Windows.Forms.Form

    Public BOption As String = "C", PartyName As String = "", ChequeNo As String = "", BDate As String = ""
    Public BAmount As Double
    Public PartyID, BankId, BlinkId As Integer
    Private Const NOCLR As Integer = 1, PARTCLR As Integer = 2, FULLYCLR As Integer = 3, COMMISSIONFLAG As Integer = 1

    Friend LblHead As New Label With {.Dock = DockStyle.Top, .Height = 40}
    Friend WithEvents DgVchr As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Friend DgSrNo As New DataGridViewTextBoxColumn With {.Name = "DgSrNo", .Visible = False}
    Friend DgVchrNo As New DataGridViewTextBoxColumn With {.Name = "DgVchrNo", .HeaderText = "Voucher", .ReadOnly = True}
    Friend DgDate As New DataGridViewTextBoxColumn With {.Name = "DgDate", .HeaderText = "Date", .ReadOnly = True}
    Friend DgCustNm As New DataGridViewTextBoxColumn With {.Name = "DgCustNm", .HeaderText = "Customer", .ReadOnly = True, .Width = 160}
    Friend DgComm As New DataGridViewTextBoxColumn With {.Name = "DgComm", .HeaderText = "Commission", .ReadOnly = True}
    Friend DgPending As New DataGridViewTextBoxColumn With {.Name = "DgPending", .HeaderText = "Pending", .ReadOnly = True}
    Friend DgClr As New DataGridViewTextBoxColumn With {.Name = "DgClr", .HeaderText = "Clear"}
    Friend PnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
    Friend WithEvents BtnSave As New Button With {.Text = "F10. Save", .Width = 90}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit"}

    Public Sub New()
        Text = "AGENCY PAYMENT VOUCHER CLEARANCE" : ClientSize = New Size(720, 400) : KeyPreview = True
        DgVchr.Columns.AddRange({DgSrNo, DgVchrNo, DgDate, DgCustNm, DgComm, DgPending, DgClr})
        PnlButtons.Controls.AddRange({BtnSave, BtnExit})
        Controls.Add(DgVchr) : Controls.Add(LblHead) : Controls.Add(PnlButtons)
    End Sub

    ''' <summary>GVPAID rows of this book entry (values PaidArgs).</summary>
    Private Const PaidWhere As String = " FROM GVPAID WHERE FLAG = ? AND BOPT = ? AND BLINK = ?"

    Private Function PaidArgs(ParamArray More() As Object) As Object()
        Return (New Object() {COMMISSIONFLAG, IIf(BOption = "C", 2, 1), BlinkId}).Concat(More).ToArray
    End Function

    ''' <summary>The supplier's vouchers with the commission pending on each before this entry, and what this entry clears of it.</summary>
    Private Sub GBNClrINVOICE_Load(sender As Object, e As EventArgs) Handles Me.Load
        LblHead.Text = PartyName & "   RECEIVED " & Format(BAmount, "0.00") & "   ON " & BDate & IIf(ChequeNo <> "", "   CHQ " & ChequeNo, "")
        DgVchr.Rows.Clear()
        Dim Cmd As New OleDbCommand("SELECT SRNO, VCHRNO, IDATE, CUSTNM, TAGCOMM, PAGDED, PCLRAMT FROM GINVPAID WHERE SUPID = ? ORDER BY IDATE, SRNO", structY.Con)
        Cmd.Parameters.AddWithValue("?", PartyID)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        Dim Rows As New List(Of Object())
        While Dr.Read
            Rows.Add({Dr("SRNO"), Dr("VCHRNO") & "", Dr("IDATE") & "", Dr("CUSTNM") & "", Val("" & Dr("TAGCOMM")), Val("" & Dr("PAGDED")) + Val("" & Dr("PCLRAMT"))})
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        For Each R In Rows
            Dim Mine As Double = Val("" & GetValueP(structY.Con, "SELECT SUM(AMOUNT)" & PaidWhere & " AND SLINK = ?", PaidArgs(R(0))))
            Dim Pending As Double = Math.Round(R(4) - R(5) + Mine, 2)
            If Pending <= 0 And Mine = 0 Then Continue For
            DgVchr.Rows.Add(R(0), R(1), DateModule.SetDateInShowFormat(R(2)), R(3), R(4), Pending, Mine)
        Next
    End Sub

    ''' <summary>
    ''' This entry's clearances are written again, then each voucher's cleared and pending
    ''' commission and status are worked out from all its clearances.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        DgVchr.EndEdit()
        Dim Vouchers As New List(Of Integer)
        Dim Cmd As New OleDbCommand("SELECT SLINK" & PaidWhere, structY.Con)
        For Each V In PaidArgs() : Cmd.Parameters.AddWithValue("?", V) : Next
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read : Vouchers.Add(Val("" & Dr("SLINK"))) : End While
        DisposeCmd(Cmd, Dr, Nothing)
        DBQueryP(structY.Con, "DELETE" & PaidWhere, PaidArgs())
        Dim PartyType As String = GetValueP(structC.Con, "SELECT PTYPE FROM PARTY WHERE SRNO = ?", PartyID)
        For Each R As DataGridViewRow In DgVchr.Rows
            Dim Amt As Double = Val("" & R.Cells(DgClr.Name).Value)
            Dim VchrId As Integer = Val("" & R.Cells(DgSrNo.Name).Value)
            Vouchers.Add(VchrId)
            If Amt = 0 Then Continue For
            DBQueryP(structY.Con, "INSERT INTO GVPAID (SRNO, FLAG, SLINK, PARTYNM, PARTYPTY, REFNO, [DATE], AMOUNT, REMARK, BOPT, BOPTID, BLINK) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                     GetNextId(structY.Con, "GVPAID", -1), COMMISSIONFLAG, VchrId, PartyName, PartyType, R.Cells(DgVchrNo.Name).Value & "", DateModule.SetDateInSaveFormat(BDate), Amt, "", IIf(BOption = "C", 2, 1), BankId, BlinkId)
        Next
        For Each VchrId In Vouchers.Distinct
            Dim Clr As Double = Val("" & GetValueP(structY.Con, "SELECT SUM(AMOUNT) FROM GVPAID WHERE FLAG = ? AND SLINK = ?", COMMISSIONFLAG, VchrId))
            Dim Ded As Double = Val("" & GetValueP(structY.Con, "SELECT PAGDED FROM GINVPAID WHERE SRNO = ?", VchrId))
            Dim Comm As Double = Val("" & GetValueP(structY.Con, "SELECT TAGCOMM FROM GINVPAID WHERE SRNO = ?", VchrId))
            DBQueryP(structY.Con, "UPDATE GINVPAID SET PCLRAMT = ?, PPENDAMT = ?, STATUS = ?, STATUSSTR = ? WHERE SRNO = ?", Clr, Math.Round(Comm - Ded - Clr, 2),
                     IIf(Clr + Ded >= Comm, FULLYCLR, IIf(Clr + Ded > 0, PARTCLR, NOCLR)), IIf(Clr + Ded >= Comm, "F", IIf(Clr + Ded > 0, "P", "")), VchrId)
        Next
        Close()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub GBNClrINVOICE_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnSave.PerformClick()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    ''' <summary>The book entry that opened this window disabled itself: it is given back.</summary>
    Private Sub GBNClrINVOICE_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        For Each F As Form In Application.OpenForms.OfType(Of CBook).Cast(Of Form).Concat(Application.OpenForms.OfType(Of BBook))
            F.Enabled = True
        Next
    End Sub
End Class
End Namespace
