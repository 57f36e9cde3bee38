Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Pre-GST invoice clearance ("Old Invoice Clearance" of the cash and bank books), which no file of
''' the program holds: a receipt (or payment) of the cash book (BOption "C", CBOOK) or bank book
''' (BBOOK) clears the party's pre-GST sales (or purchase) invoices, SALE (PURCH). The amount
''' cleared on an invoice is saved as an IPAID row (GFLAG 'N', BOPT 2 cash / 1 bank, BLINK the book
''' entry, TYPE 1 the invoice amount) and added to the invoice's CLRAMT; its status follows as the
''' data rectifier counts it (cleared, interest, dummy amount and discount against the amount).
''' </summary>
Public Class ClrINVOICE
    Inherits System.Windows.Forms.Form

    Public BOption As String = "C", PartyName As String = "", ChequeNo As String = "", BDate As String = ""
    Public BAmount As Double
    Public PartyID, BankId, BlinkId As Integer
    Private Const NOCLR As Integer = 1, PARTCLR As Integer = 2, FULLYCLR As Integer = 3
    Private Receipt As Boolean

    Friend LblHead As New Label With {.Dock = DockStyle.Top, .Height = 40}
    Friend WithEvents DgSInv As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Friend DgSrNo As New DataGridViewTextBoxColumn With {.Name = "DgSrNo", .Visible = False}
    Friend DgBill As New DataGridViewTextBoxColumn With {.Name = "DgBill", .HeaderText = "Bill", .ReadOnly = True}
    Friend DgDate As New DataGridViewTextBoxColumn With {.Name = "DgDate", .HeaderText = "Date", .ReadOnly = True}
    Friend DgAmount As New DataGridViewTextBoxColumn With {.Name = "DgAmount", .HeaderText = "Amount", .ReadOnly = True}
    Friend DgPending As New DataGridViewTextBoxColumn With {.Name = "DgPending", .HeaderText = "Pending", .ReadOnly = True}
    Friend DgClr As New DataGridViewTextBoxColumn With {.Name = "DgClr", .HeaderText = "Clear"}
    Friend DgRemAmt As New DataGridViewTextBoxColumn With {.Name = "DgRemAmt", .HeaderText = "Remaining", .ReadOnly = True}
    Friend PnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
    Friend WithEvents BtnSave As New Button With {.Text = "F10. Save", .Width = 90}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit"}

    Public Sub New()
        Text = "OLD INVOICE CLEARANCE" : ClientSize = New Size(660, 400) : KeyPreview = True
        DgSInv.Columns.AddRange({DgSrNo, DgBill, DgDate, DgAmount, DgPending, DgClr, DgRemAmt})
        PnlButtons.Controls.AddRange({BtnSave, BtnExit})
        Controls.Add(DgSInv) : Controls.Add(LblHead) : Controls.Add(PnlButtons)
    End Sub

    Private ReadOnly Property InvTable As String
        Get
            Return IIf(Receipt, "SALE", "PURCH")
        End Get
    End Property

    ''' <summary>IPAID rows of this book entry (values PaidArgs): FLAG 2 for sales (receipts), 1 for purchases.</summary>
    Private Const PaidWhere As String = " FROM IPAID WHERE GFLAG <> 'Y' AND BOPT = ? AND FLAG = ? AND BLINK = ?"

    Private Function PaidArgs(ParamArray More() As Object) As Object()
        Return (New Object() {IIf(BOption = "C", 2, 1), IIf(Receipt, 2, 1), BlinkId}).Concat(More).ToArray
    End Function

    ''' <summary>
    ''' The party's invoices (a receipt clears sales, a payment purchases, as the book entry's sign
    ''' tells) with what was pending on each before this entry, and what this entry clears of it.
    ''' </summary>
    Private Sub ClrINVOICE_Load(sender As Object, e As EventArgs) Handles Me.Load
        Receipt = Val("" & GetValueP(structY.Con, "SELECT AMOUNT FROM " & IIf(BOption = "C", "CBOOK", "BBOOK") & " WHERE SRNO = ?", BlinkId)) >= 0
        LblHead.Text = PartyName & "   " & IIf(Receipt, "RECEIVED", "PAID") & " " & Format(BAmount, "0.00") & "   ON " & BDate & IIf(ChequeNo <> "", "   CHQ " & ChequeNo, "")
        DgSInv.Rows.Clear()
        Dim Cmd As New OleDbCommand("SELECT SRNO, BILL, [DATE], AMOUNT, CLRAMT + INTEREST + DUMMAMT + DISCOUNT FROM " & InvTable & " WHERE PARTY = ? ORDER BY [DATE], SRNO", structY.Con)
        Cmd.Parameters.AddWithValue("?", PartyID)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        Dim Rows As New List(Of Object())
        While Dr.Read
            Rows.Add({Dr("SRNO"), Dr("BILL") & "", Dr("DATE") & "", Val("" & Dr("AMOUNT")), Val("" & Dr(4))})
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        For Each R In Rows
            Dim Mine As Double = Val("" & GetValueP(structY.Con, "SELECT SUM(AMOUNT)" & PaidWhere & " AND SLINK = ?", PaidArgs(R(0))))
            Dim Pending As Double = Math.Round(R(3) - R(4) + Mine, 2)
            If Pending <= 0 And Mine = 0 Then Continue For
            DgSInv.Rows.Add(R(0), R(1), DateModule.SetDateInShowFormat(R(2)), R(3), Pending, Mine, Math.Round(Pending - Mine, 2))
        Next
    End Sub

    Private Sub DgSInv_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgSInv.CellEndEdit
        Dim R As DataGridViewRow = DgSInv.Rows(e.RowIndex)
        R.Cells(DgRemAmt.Name).Value = Math.Round(Val("" & R.Cells(DgPending.Name).Value) - Val("" & R.Cells(DgClr.Name).Value), 2)
    End Sub

    ''' <summary>
    ''' Takes back what this entry cleared before (the invoices' CLRAMT), then saves each amount
    ''' cleared now and sets the invoice's cleared amount and status again.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        DgSInv.EndEdit()
        Dim Old As New List(Of Object())
        Dim Cmd As New OleDbCommand("SELECT SLINK, AMOUNT" & PaidWhere, structY.Con)
        For Each V In PaidArgs() : Cmd.Parameters.AddWithValue("?", V) : Next
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            Old.Add({Dr("SLINK"), Val("" & Dr("AMOUNT"))})
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        For Each O In Old
            DBQueryP(structY.Con, "UPDATE " & InvTable & " SET CLRAMT = CLRAMT - ? WHERE SRNO = ?", O(1), O(0))
        Next
        DBQueryP(structY.Con, "DELETE" & PaidWhere, PaidArgs())
        For Each R As DataGridViewRow In DgSInv.Rows
            Dim Amt As Double = Val("" & R.Cells(DgClr.Name).Value)
            Dim InvId As Integer = Val("" & R.Cells(DgSrNo.Name).Value)
            If Amt <> 0 Then
                DBQueryP(structY.Con, "INSERT INTO IPAID (SRNO, FLAG, SLINK, BOPT, BOPTID, BLINK, GFLAG, PARTY, PARTYNM, PARTYPTY, [TYPE], TYPESTR, [DATE], AMOUNT, INVNO, INVDATE, REMARK) VALUES (?, ?, ?, ?, ?, ?, 'N', ?, ?, ?, 1, 'Invoice Amount', ?, ?, ?, ?, '')",
                         GetNextId(structY.Con, "IPAID", -1), IIf(Receipt, 2, 1), InvId, IIf(BOption = "C", 2, 1), BankId, BlinkId, PartyID, PartyName, IIf(Receipt, "Customer", "Supplier"), DateModule.SetDateInSaveFormat(BDate), Amt, R.Cells(DgBill.Name).Value & "", DateModule.SetDateInSaveFormat(R.Cells(DgDate.Name).Value & ""))
                DBQueryP(structY.Con, "UPDATE " & InvTable & " SET CLRAMT = CLRAMT + ? WHERE SRNO = ?", Amt, InvId)
            End If
        Next
        For Each InvId In DgSInv.Rows.Cast(Of DataGridViewRow).Select(Function(R) Val("" & R.Cells(DgSrNo.Name).Value)).Concat(Old.Select(Function(O) Val("" & O(0)))).Distinct
            Dim Done As Double = Val("" & GetValueP(structY.Con, "SELECT CLRAMT + INTEREST + DUMMAMT + DISCOUNT FROM " & InvTable & " WHERE SRNO = ?", InvId))
            Dim Amount As Double = Val("" & GetValueP(structY.Con, "SELECT AMOUNT FROM " & InvTable & " WHERE SRNO = ?", InvId))
            DBQueryP(structY.Con, "UPDATE " & InvTable & " SET STATUS = ?, STATUSSTR = ? WHERE SRNO = ?", IIf(Done >= Amount, FULLYCLR, IIf(Done > 0, PARTCLR, NOCLR)), IIf(Done >= Amount, "F", IIf(Done > 0, "P", "")), InvId)
        Next
        Close()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub ClrINVOICE_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnSave.PerformClick()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    ''' <summary>The book entry that opened this window disabled itself: it is given back.</summary>
    Private Sub ClrINVOICE_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        For Each F As Form In Application.OpenForms.OfType(Of CBook).Cast(Of Form).Concat(Application.OpenForms.OfType(Of BBook))
            F.Enabled = True
        Next
    End Sub
End Class
End Namespace
