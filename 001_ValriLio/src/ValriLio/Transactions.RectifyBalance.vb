' Recomputes an account's debit and credit totals from the LEDGER table, stores them in BALANCE,
' then has UpDtClBal work out the closing balance.
Namespace ValriLio
Partial Module Transactions

    Public Function RectifyBalFromLedger(AccId As Integer) As Double()
        ' Index 0 is never set; results use indices 1 to 3.
        Dim bal(3) As Double

        Try

            Dim drBal As Double = Math.Round(Val(GetValue(structY.Con, "SELECT SUM(Amount) FROM LEDGER WHERE DbAcc=" & AccId, True)), 2)
            Dim crBal As Double = Math.Round(Val(GetValue(structY.Con, "SELECT SUM(Amount) FROM LEDGER WHERE CrAcc=" & AccId, True)), 2)
            Dim clBal As Double = 0
            ' BALANCE gets absolute values, but the returned array keeps the signed sums.
            DBQuery(structY.Con, "UPDATE BALANCE SET DbBal=" & Math.Abs(drBal) & ", CrBal=" & Math.Abs(crBal) & " WHERE SRNO=" & AccId, True, True, "")
            clBal = UpDtClBal(AccId)

            bal(1) = drBal
            bal(2) = crBal
            bal(3) = clBal
        Catch
            ' On error, any slot not yet filled is returned as 0.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Return bal
    End Function


End Module
End Namespace
