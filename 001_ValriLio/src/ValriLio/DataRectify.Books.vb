Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class DataRectify
    Inherits Form

    ''' <summary>
    ''' Reposts the bank book (BBOOK pay-in slips and cheques, inter-bank mirror rows included) to
    ''' the ledger and the balances, as BBook saves them; LVal counts the rows posted.
    ''' </summary>
    Function Rct_BCUpDt(ByRef LVal As Integer)
        Dim ValArr(9)
        DBQuery(structY.Con, "DELETE FROM LEDGER WHERE EntType = " & L_BANK, True, True, "")
        LblOpt.Text = "Bank Transaction(s)"
        LblOpt.Refresh()
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(*) FROM BBOOK WHERE Flg = " & BPAYSLIP_CRECEIVED & " OR FLG = " & BCHEQUE_CPAID, False))
        structY.Cmd = New OleDbCommand("SELECT * FROM BBOOK WHERE Flg = " & BPAYSLIP_CRECEIVED & " OR FLG = " & BCHEQUE_CPAID & " ORDER BY SRNO", structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader
        While structY.Dr.Read()
            Try
                ProgressBar1.Value += 1
                lblcount.Text = ProgressBar1.Value & "/" & ProgressBar1.Maximum
                ProgressBar1.Update() : lblcount.Update()
            Catch
            End Try
            If Val(structY.Dr("Party") & "") <= 0 Then Continue While
            Dim Paid As Boolean = structY.Dr("Flg") = BCHEQUE_CPAID
            Dim Amt As Double = Math.Abs(Val(structY.Dr("Amount") & ""))
            ValArr(LDATE) = structY.Dr("Date")
            ValArr(LADATE) = structY.Dr("ADate")
            ValArr(LAMNT) = Amt
            ValArr(LREFNO) = structY.Dr("ChqNo")
            ValArr(LREMARK) = structY.Dr("Remark")
            ValArr(LLINK) = structY.Dr("SRNO")
            ValArr(LDBACC) = IIf(Paid, structY.Dr("Party"), structY.Dr("Bank"))
            ValArr(LCRACC) = IIf(Paid, structY.Dr("Bank"), structY.Dr("Party"))
            PostToLedg(ValArr, True, L_BANK)
            PostEntToBal(structY.Dr("Party"), IIf(Paid, DEBIT, CREDIT), ADDITION, Amt)
            PostEntToBal(structY.Dr("Bank"), IIf(Paid, CREDIT, DEBIT), ADDITION, Amt)
            Try
                If Paid Then UpdtTDSJVEntry("BBOOK")
            Catch
            End Try
            LVal += 1
        End While
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Return True
    End Function

    ''' <summary>
    ''' The clearance of the GST purchase and sales invoices, as Rct_Clearance does it for the
    ''' pre-GST ones: payments (IPAID, GFLAG 'Y') whose bank / cash entry is gone are removed, then
    ''' each invoice's cleared amount, interest, dummy amount and status are summed again.
    ''' </summary>
    Private Sub Rct_GPsClrRectify(ByRef LVal As Integer)
        Try
            Dim Cmd As New OleDbCommand("SELECT * FROM IPAID WHERE GFLAG = 'Y' AND [BLINK] > 0 ORDER BY SLINK", structY.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            While Dr.Read
                If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM " & IIf(Dr.Item("BOpt") = 1, "BBOOK", "CBOOK") & " WHERE SRNO = " & Dr.Item("BLINK"), True)) = 0 Then
                    DBQuery(structY.Con, "DELETE FROM IPAID WHERE SRNO = " & Dr.Item("SRNO"), True, True, "")
                End If
            End While
            DisposeCmd(Cmd, Dr, Nothing)
            For Each Tbl In {New Object() {"GPURCH", 1}, New Object() {"GSALE", 2}}
                Cmd = New OleDbCommand("SELECT * FROM " & Tbl(0), structY.Con)
                Dr = Cmd.ExecuteReader
                While Dr.Read
                    Dim Sums(3) As Double
                    For T As Integer = 1 To 3
                        Sums(T) = Val(GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM IPAID WHERE GFLAG = 'Y' AND FLAG = " & Tbl(1) & " AND TYPE = " & T & " AND SLINK = " & Dr.Item("SRNO"), True))
                    Next
                    Dim IrwAmt As Double = Sums(1) + Sums(2) + Sums(3) + Val(Dr.Item("DISCOUNT") & "")
                    DBQuery(structY.Con, "UPDATE " & Tbl(0) & " SET [STATUS] = " & IIf(IrwAmt >= Dr.Item("Amount"), PurcSale.FULLYCLR, IIf(IrwAmt > 0, PurcSale.PARTCLR, PurcSale.NOCLR)) &
                            ",[STATUSSTR] = '" & IIf(IrwAmt >= Dr.Item("AMOUNT"), "F", IIf(IrwAmt > 0, "P", "")) &
                            "',CLRAMT = " & Sums(1) & ",INTEREST = " & Sums(2) & ",DUMMAMT = " & Sums(3) & " WHERE [SRNO] = " & Dr.Item("SRNO"), False, True, "")
                    LVal += 1
                End While
                DisposeCmd(Cmd, Dr, Nothing)
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' An agency invoice's cleared and pending amounts from the lines of every payment voucher
    ''' (GINVPAIDDET), as GPAYCLR keeps them.
    ''' </summary>
    Private Sub Rct_AgencyPayClrRecord(ByVal InvId As Object)
        Dim Where As String = " FROM GINVPAIDDET WHERE INVSRNO = " & InvId
        Dim Clr As Double = Val(GetValue(structY.Con, "SELECT SUM(CLRAMT)" & Where, True))
        Dim Ded As Double = Val(GetValue(structY.Con, "SELECT SUM(CDAMT + RGAMT + RDAMT + BCAMT + COMCHRG)" & Where, True))
        Dim Amount As Double = Val(GetValue(structY.Con, "SELECT AMOUNT FROM GNINVOICE WHERE SRNO = " & InvId, True))
        DBQuery(structY.Con, "UPDATE GNINVOICE SET CLRAMT = " & Clr & ", PENDAMT = " & Math.Round(Amount - Clr - Ded, 2) & " WHERE SRNO = " & InvId, False, True, "")
    End Sub

    ''' <summary>
    ''' The advances' tax vouchers: a link (IJVID, SJVID, CJVID, CESSJVID) to a journal voucher that
    ''' is no longer in JOUR is cleared, so the advance takes back only the vouchers that stand.
    ''' </summary>
    Private Sub Rct_Advance()
        Try
            Dim Cmd As New OleDbCommand("SELECT * FROM GADVANCE", structY.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            While Dr.Read
                For Each Fld In {"IJVID", "SJVID", "CJVID", "CESSJVID"}
                    If Val(Dr(Fld) & "") > 0 AndAlso Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM JOUR WHERE SRNO = " & Val(Dr(Fld) & ""), True)) = 0 Then
                        DBQuery(structY.Con, "UPDATE GADVANCE SET " & Fld & " = 0 WHERE SRNO = " & Dr("SRNO"), False, True, "")
                    End If
                Next
            End While
            DisposeCmd(Cmd, Dr, Nothing)
        Catch
        End Try
    End Sub

End Class
End Namespace
