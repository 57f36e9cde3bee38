Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Bill clearance window, which no file of the program holds: a receipt (or payment) of the cash
''' book (BOption "C", CBOOK) or bank book (BBOOK) clears the party's GST sales (or purchase)
''' invoices. Each invoice shows what is pending on it; the amount cleared now is saved as an IPAID
''' row (GFLAG 'Y', BOPT 2 cash / 1 bank, BLINK the book entry, TYPE 1) and the invoice's cleared and
''' pending amounts and status follow, as the books' removal and DataRectify undo and count them. A
''' credit (debit) note against the current invoice opens from here; on closing, GPurcSale writes
''' the notes' net into the row's discount (DgDisc) and remaining amount (DgRemAmt).
''' </summary>
Partial Public Class GBClrINVOICE
    Inherits System.Windows.Forms.Form

    Public BOption As String = "C", PartyName As String = "", ChequeNo As String = "", BDate As String = ""
    Public BAmount As Double
    Public PartyID, BankId, BlinkId As Integer
    Private Const NOCLR As Integer = 1, PARTCLR As Integer = 2, FULLYCLR As Integer = 3
    Private Receipt As Boolean

    Friend WithEvents LblHead As New Label With {.Dock = DockStyle.Top, .Height = 40}
    Friend WithEvents DgSInv As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
    Friend DgSrNo As New DataGridViewTextBoxColumn With {.Name = "DgSrNo", .Visible = False}
    Friend DgBill As New DataGridViewTextBoxColumn With {.Name = "DgBill", .HeaderText = "Bill", .ReadOnly = True}
    Friend DgDate As New DataGridViewTextBoxColumn With {.Name = "DgDate", .HeaderText = "Date", .ReadOnly = True}
    Friend DgAmount As New DataGridViewTextBoxColumn With {.Name = "DgAmount", .HeaderText = "Amount", .ReadOnly = True}
    Friend DgPending As New DataGridViewTextBoxColumn With {.Name = "DgPending", .HeaderText = "Pending", .ReadOnly = True}
    Friend DgClr As New DataGridViewTextBoxColumn With {.Name = "DgClr", .HeaderText = "Clear"}
    Friend DgDisc As New DataGridViewTextBoxColumn With {.Name = "DgDisc", .HeaderText = "Discount", .ReadOnly = True}
    Friend DgRemAmt As New DataGridViewTextBoxColumn With {.Name = "DgRemAmt", .HeaderText = "Remaining", .ReadOnly = True}
    Friend WithEvents PnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
    Friend WithEvents BtnSave As New Button With {.Text = "F10. Save", .Width = 90}
    Friend WithEvents BtnNote As New Button With {.Text = "Debit/Credit Note", .Width = 120}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit"}

    Public Sub New()
        Text = "BILL CLEARANCE" : ClientSize = New Size(760, 400) : KeyPreview = True
        DgSInv.Columns.AddRange({DgSrNo, DgBill, DgDate, DgAmount, DgPending, DgClr, DgDisc, DgRemAmt})
        PnlButtons.Controls.AddRange({BtnSave, BtnNote, BtnExit})
        Controls.Add(DgSInv) : Controls.Add(LblHead) : Controls.Add(PnlButtons)
    End Sub

    Private ReadOnly Property InvTable As String
        Get
            Return IIf(Receipt, "GSALE", "GPURCH")
        End Get
    End Property

    ''' <summary>IPAID rows of this book entry (values PaidArgs): FLAG 2 for sales (receipts), 1 for purchases.</summary>
    Private Const PaidWhere As String = " FROM IPAID WHERE GFLAG = 'Y' AND BOPT = ? AND FLAG = ? AND BLINK = ?"

    Private Function PaidArgs(ParamArray More() As Object) As Object()
        Return (New Object() {IIf(BOption = "C", 2, 1), IIf(Receipt, 2, 1), BlinkId}).Concat(More).ToArray
    End Function

    ''' <summary>
    ''' The party's invoices (a receipt clears sales, a payment purchases, as the book entry's sign
    ''' tells) with what is pending on each before this entry, and what this entry clears of it.
    ''' </summary>
    Private Sub GBClrINVOICE_Load(sender As Object, e As EventArgs) Handles Me.Load
        Receipt = Val("" & GetValueP(structY.Con, "SELECT AMOUNT FROM " & IIf(BOption = "C", "CBOOK", "BBOOK") & " WHERE SRNO = ?", BlinkId)) >= 0
        LblHead.Text = PartyName & "   " & IIf(Receipt, "RECEIVED", "PAID") & " " & Format(BAmount, "0.00") & "   ON " & BDate & IIf(ChequeNo <> "", "   CHQ " & ChequeNo, "")
        DgSInv.Rows.Clear()
        Dim Cmd As New OleDbCommand("SELECT SRNO, BILL, [DATE], AMOUNT, PENDAMT FROM " & InvTable & " WHERE ENTFLAG = 1 AND PARTY = ? ORDER BY [DATE], SRNO", structY.Con)
        Cmd.Parameters.AddWithValue("?", PartyID)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        Dim Rows As New List(Of Object())
        While Dr.Read
            Rows.Add({Dr("SRNO"), Dr("BILL") & "", Dr("DATE") & "", Val("" & Dr("AMOUNT")), Val("" & Dr("PENDAMT"))})
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        For Each R In Rows
            Dim Mine As Double = Val("" & GetValueP(structY.Con, "SELECT SUM(AMOUNT)" & PaidWhere & " AND SLINK = ?", PaidArgs(R(0))))
            Dim Pending As Double = Math.Round(R(4) + Mine, 2)
            If Pending <= 0 And Mine = 0 Then Continue For
            DgSInv.Rows.Add(R(0), R(1), DateModule.SetDateInShowFormat(R(2)), R(3), Pending, Mine, 0, Math.Round(Pending - Mine, 2))
        Next
    End Sub

    Private Sub DgSInv_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgSInv.CellEndEdit
        Dim R As DataGridViewRow = DgSInv.Rows(e.RowIndex)
        R.Cells(DgRemAmt.Name).Value = Math.Round(Val("" & R.Cells(DgPending.Name).Value) - Val("" & R.Cells(DgClr.Name).Value) - Val("" & R.Cells(DgDisc.Name).Value), 2)
    End Sub

    ''' <summary>
    ''' Takes back what this entry cleared before (the invoices' CLRAMT and PENDAMT), then saves
    ''' each amount cleared now and sets the invoice's cleared, pending and status again.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim Old As New List(Of Object())
        Dim Cmd As New OleDbCommand("SELECT SLINK, AMOUNT" & PaidWhere, structY.Con)
        For Each V In PaidArgs() : Cmd.Parameters.AddWithValue("?", V) : Next
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            Old.Add({Dr("SLINK"), Val("" & Dr("AMOUNT"))})
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        For Each O In Old
            DBQueryP(structY.Con, "UPDATE " & InvTable & " SET CLRAMT = CLRAMT - ?, PENDAMT = PENDAMT + ? WHERE SRNO = ?", O(1), O(1), O(0))
        Next
        DBQueryP(structY.Con, "DELETE" & PaidWhere, PaidArgs())
        For Each R As DataGridViewRow In DgSInv.Rows
            Dim Amt As Double = Val("" & R.Cells(DgClr.Name).Value)
            Dim InvId As Integer = Val("" & R.Cells(DgSrNo.Name).Value)
            If Amt <> 0 Then
                Dim Id As Integer = GetNextId(structY.Con, "IPAID", -1)
                DBQueryP(structY.Con, "INSERT INTO IPAID (SRNO, FLAG, SLINK, BOPT, BOPTID, BLINK, GFLAG, PARTY, PARTYNM, PARTYPTY, [TYPE], TYPESTR, [DATE], AMOUNT, INVNO, INVDATE, REMARK) VALUES (?, ?, ?, ?, ?, ?, 'Y', ?, ?, ?, 1, 'Invoice Amount', ?, ?, ?, ?, '')",
                         Id, IIf(Receipt, 2, 1), InvId, IIf(BOption = "C", 2, 1), BankId, BlinkId, PartyID, PartyName, IIf(Receipt, "Customer", "Supplier"), DateModule.SetDateInSaveFormat(BDate), Amt, R.Cells(DgBill.Name).Value & "", DateModule.SetDateInSaveFormat(R.Cells(DgDate.Name).Value & ""))
                DBQueryP(structY.Con, "UPDATE " & InvTable & " SET CLRAMT = CLRAMT + ?, PENDAMT = PENDAMT - ? WHERE SRNO = ?", Amt, Amt, InvId)
            End If
        Next
        For Each InvId In DgSInv.Rows.Cast(Of DataGridViewRow).Select(Function(R) Val("" & R.Cells(DgSrNo.Name).Value)).Concat(Old.Select(Function(O) Val("" & O(0)))).Distinct
            SetStatus(InvId)
        Next
        Close()
    End Sub

    ''' <summary>An invoice with nothing pending is fully cleared, one with something cleared partly.</summary>
    Private Sub SetStatus(ByVal InvId As Integer)
        Dim Pending As Double = Val("" & GetValueP(structY.Con, "SELECT PENDAMT FROM " & InvTable & " WHERE SRNO = ?", InvId))
        Dim Done As Double = Val("" & GetValueP(structY.Con, "SELECT CLRAMT FROM " & InvTable & " WHERE SRNO = ?", InvId))
        DBQueryP(structY.Con, "UPDATE " & InvTable & " SET STATUS = ?, STATUSSTR = ? WHERE SRNO = ?", IIf(Pending <= 0, FULLYCLR, IIf(Done > 0, PARTCLR, NOCLR)), IIf(Pending <= 0, "F", IIf(Done > 0, "P", "")), InvId)
    End Sub

    ''' <summary>A credit note (for a sales invoice) or debit note (for a purchase) against the current invoice.</summary>
    Private Sub BtnNote_Click(sender As Object, e As EventArgs) Handles BtnNote.Click
        If IsNothing(DgSInv.CurrentRow) Then Exit Sub
        Dim Note As New GPurcSale
        Note.OptionFlag = IIf(Receipt, Note.OPTCREDITNOTE, Note.OPTDEBITNOTE)
        Note.BCPSTabID = Val("" & DgSInv.CurrentRow.Cells(DgSrNo.Name).Value)
        Note.Show()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub GBClrINVOICE_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnSave.PerformClick()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    ''' <summary>The book entry that opened this window disabled itself: it is given back.</summary>
    Private Sub GBClrINVOICE_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        For Each F As Form In Application.OpenForms.OfType(Of CBook).Cast(Of Form).Concat(Application.OpenForms.OfType(Of BBook))
            F.Enabled = True
        Next
    End Sub
End Class
End Namespace
