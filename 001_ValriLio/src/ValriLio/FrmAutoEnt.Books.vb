Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Automatic entries: the same cash payment, cash receipt or journal voucher repeated over a
''' period (every so many days, weeks or months, off the holiday, the amount varied by up to the
''' percentage given and rounded), listed for a check and then posted as the books post them.
''' </summary>
Partial Public Class FrmAutoEnt
    Inherits System.Windows.Forms.Form

    Private Sub FrmAutoEnt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        CboVoucType.SelectedIndex = 0 : CboType.SelectedIndex = 0
        CboVoucType_SelectedIndexChanged(sender, e)
        RdAnnaul.Checked = True : RdAnnaul_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The two accounts asked for follow the voucher type; a sales invoice also asks for its goods.
    ''' </summary>
    Private Sub CboVoucType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboVoucType.SelectedIndexChanged
        Dim xJV As Boolean = (CboVoucType.SelectedIndex = 2)
        LblAcc1.Text = IIf(xJV, "Debit A/c", "Cash Side A/c")
        LblAcc2.Text = IIf(xJV, "Credit A/c", "Opp. Account")
        TxtCash.DbCondition = IIf(xJV, "", "TYPE=" & Transactions.T_CASH)
        TxtCash.DbSourcePath = YEARPATH : TxtParty.DbSourcePath = YEARPATH
        PnlAtoInv.Visible = (CboVoucType.SelectedIndex = 3)
    End Sub

    ''' <summary>
    ''' Lists the entries of the period: one every TxtFrom days, months or weeks from the first date,
    ''' moved off the holiday, each amount varied at random within TxtVariation % and rounded to
    ''' TxtRndOff.
    ''' </summary>
    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        If CboVoucType.SelectedIndex < 0 Or CboVoucType.SelectedIndex > 2 Then MsgBox("PLEASE SELECT CASH PAYMENT, CASH RECEIVED OR JOURNAL VOUCHER !", MsgBoxStyle.Information) : CboVoucType.Focus() : Exit Sub
        If TxtCash.Text.Trim = "" Then MsgBox("PLEASE SELECT " & UCase(LblAcc1.Text) & " !", MsgBoxStyle.Information) : TxtCash.Focus() : Exit Sub
        If TxtParty.Text.Trim = "" Then MsgBox("PLEASE SELECT " & UCase(LblAcc2.Text) & " !", MsgBoxStyle.Information) : TxtParty.Focus() : Exit Sub
        If TxtAMOUNT.Value <= 0 Then MsgBox("PLEASE ENTER AMOUNT !", MsgBoxStyle.Information) : TxtAMOUNT.Focus() : Exit Sub
        Dim xFrom As String = DtDate.SetDateInSaveFormat, xTo As String = DtEnd.SetDateInSaveFormat
        If Val(xFrom) = 0 Or Val(xTo) < Val(xFrom) Then MsgBox("PLEASE ENTER THE PERIOD !", MsgBoxStyle.Information) : Exit Sub
        Dim xDate As New Date(Val(Mid(xFrom, 1, 4)), Val(Mid(xFrom, 5, 2)), Val(Mid(xFrom, 7, 2)))
        Dim xEnd As New Date(Val(Mid(xTo, 1, 4)), Val(Mid(xTo, 5, 2)), Val(Mid(xTo, 7, 2)))
        Dim xStep As Integer = Math.Max(1, CInt(Val(TxtFrom.Text))), xRnd As New Random, I As Integer = 0
        DgRec.Rows.Clear()
        Do While xDate <= xEnd
            Dim xDay As Date = xDate
            If CboHoliday.SelectedIndex >= 0 AndAlso xDay.DayOfWeek = CboHoliday.SelectedIndex Then xDay = xDay.AddDays(1)
            Dim xAmt As Double = TxtAMOUNT.Value * (1 + (xRnd.NextDouble * 2 - 1) * TxtVariation.Value / 100)
            If TxtRndOff.Value > 0 Then xAmt = Math.Round(xAmt / TxtRndOff.Value, MidpointRounding.AwayFromZero) * TxtRndOff.Value Else xAmt = Math.Round(xAmt, 2)
            If xDay <= xEnd Then DgRec.Rows.Add(True, Format(xDay, "dd/MM/yyyy"), xAmt)
            I += 1
            Select Case CboType.SelectedIndex
                Case 1 : xDate = New Date(Val(Mid(xFrom, 1, 4)), Val(Mid(xFrom, 5, 2)), Val(Mid(xFrom, 7, 2))).AddMonths(I * xStep)
                Case 2 : xDate = xDate.AddDays(7 * xStep)
                Case Else : xDate = xDate.AddDays(xStep)
            End Select
        Loop
        LblTotRec.Text = DgRec.RowCount
        PnlRecord.Visible = True : PnlRecord.BringToFront() : PnlCashEntry.Enabled = False
        DgRec.Focus()
    End Sub

    ''' <summary>
    ''' Posts each ticked entry of the list: a cash payment or receipt into the cash book, a journal
    ''' voucher into JOUR, each with its balances and ledger rows as CBook and JVBook post them.
    ''' </summary>
    Private Sub BtnSaveRec_Click(sender As Object, e As EventArgs) Handles BtnSaveRec.Click
        Try
            Dim xAcc1 As Integer = Val(TxtCash.HelpValues(TxtCash.HelpValues.Length - 1) & ""), xAcc2 As Integer = Val(TxtParty.HelpValues(TxtParty.HelpValues.Length - 1) & "")
            Dim xType As Integer = CboVoucType.SelectedIndex, xCount As Integer = 0
            For Each xRow As DataGridViewRow In DgRec.Rows
                If Not CBool(xRow.Cells(DgMark.Name).Value) Then Continue For
                Dim xDate As String = SetDateInSaveFormat(xRow.Cells(DgDate.Name).Value & ""), xAmt As Double = Val(xRow.Cells(DgAmt.Name).Value & "")
                Dim xDb As Integer, xCr As Integer, xId As Integer, xEnt As Integer
                If xType = 2 Then
                    xDb = xAcc1 : xCr = xAcc2 : xEnt = L_JOUR
                    xId = GetNextId(structY.Con, "Jour", -1)
                    DBQuery(structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & xId & ")", True, True, " SRNO=" & xId)
                    DBQueryP(structY.Con, "UPDATE Jour SET [LINK] = ?, [JVNO] = ?, [DATE] = ?, [ACC] = ?, [CRACC] = ?, [AMOUNT] = ?, [DPARTYNM] = ?, [CPARTYNM] = ?, [REMARK] = ? WHERE [SRNO] = ?",
                              xId, xId.ToString, xDate, xDb, xCr, xAmt, TxtCash.Text.Trim, TxtParty.Text.Trim, TxtREMARK.Text.Trim, xId)
                Else
                    Dim xFlg As Integer = IIf(xType = 0, BCHEQUE_CPAID, BPAYSLIP_CRECEIVED)
                    xDb = IIf(xType = 0, xAcc2, xAcc1) : xCr = IIf(xType = 0, xAcc1, xAcc2) : xEnt = L_CASH
                    xId = GetNextId(structY.Con, "CBook", -1)
                    DBQuery(structY.Con, "INSERT INTO CBook (SRNO,BANK,FLG) VALUES (" & xId & "," & xAcc1 & "," & xFlg & ")", True, True, " SRNO=" & xId)
                    DBQueryP(structY.Con, "UPDATE CBook SET [DATE] = ?, [CHQNO] = ?, [PARTY] = ?, [PARTYNM] = ?, [PAMOUNT] = ?, [AMOUNT] = ?, [REMARK] = ?, [CMONTH] = ? WHERE [SRNO] = ?",
                              xDate, TxtCHQNO.Text.Trim, xAcc2, TxtParty.Text.Trim, xAmt, IIf(xType = 0, -1, 1) * xAmt, TxtREMARK.Text.Trim, Val(Mid(xDate, 5, 2)), xId)
                End If
                PostEntToBal(xDb, DEBIT, ADDITION, xAmt)
                PostEntToBal(xCr, CREDIT, ADDITION, xAmt)
                Dim LedgerRow(9) As Object
                LedgerRow(LDATE) = xDate : LedgerRow(LADATE) = "" : LedgerRow(LDBACC) = xDb : LedgerRow(LAMNT) = xAmt
                LedgerRow(LREFNO) = TxtCHQNO.Text.Trim : LedgerRow(LCRACC) = xCr : LedgerRow(LREMARK) = TxtREMARK.Text.Trim : LedgerRow(LLINK) = xId
                PostToLedg(LedgerRow, False, xEnt)
                xCount += 1
            Next
            MsgBox(xCount & " ENTRIES POSTED !", MsgBoxStyle.Information)
            BtnBack_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        If PnlRecord.Visible Then
            PnlRecord.Visible = False : PnlCashEntry.Enabled = True
        Else
            Me.Close()
        End If
    End Sub

End Class
End Namespace
