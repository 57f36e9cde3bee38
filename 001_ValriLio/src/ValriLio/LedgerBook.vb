' Builds two-sided ledger views for a form: the DEBIT and CREDIT lists inside the shared RkArr
' hold ten-slot entry rows, and slots 3 and 4 keep the debit and credit totals. FillLedgerArr
' lists every non-zero entry of SelAcId by date. GetRkArr builds one day's sheet: it takes
' balances from GetOpClBalDt and that day's rows from GetDtDbCr, adds opening and closing rows,
' then swaps sides. Each loader reinitialises RkArr, so only the last call's data survives.
Namespace ValriLio
Partial Public Class LedgerBook
    Inherits System.Windows.Forms.Form

    Private RkArr

    Dim CmdLedg As OleDb.OleDbCommand
    Dim DrLedg As OleDb.OleDbDataReader

    Private xYrCon As OleDb.OleDbConnection
    Public SelAcId As Integer

    ''' <summary>
    ''' Rows whose account equals xSelAcId are dropped, and their amounts are taken off the totals.
    ''' Opening (-1 in slot 2) and closing (-2) rows are then added before the sides swap. For
    ''' example, OpeBal 500 goes to CREDIT, and after the swap it shows on the debit side. When
    ''' AFlag is set, the closing balance is credit total minus debit total, including the opening
    ''' row.
    ''' </summary>
    Public Function GetRkArr(ByVal Dt As String, ByVal xSelAcId As Integer, ByRef OpeBal As Double, ByRef CloBal As Double, ByVal Flg As Boolean, ByVal AFlag As Boolean)
        InitRKArrArray(RkArr)

        OpeBal = GetOpClBalDt(Dt, xSelAcId)
        CloBal = GetOpClBalDt(Dt, xSelAcId, True)
        GetDtDbCr(Dt, xSelAcId)

        Dim xBal, xSN

        'Remove
        xSN = 0
        ' The index only advances when nothing is removed, so the row shifted into the freed slot
        ' is still checked.
        While (xSN <= RkArr(DEBIT).Count - 1)
            If RkArr(DEBIT)(xSN)(1) = xSelAcId Then
                RkArr(3) -= RkArr(DEBIT)(xSN)(3)
                RkArr(DEBIT).RemoveAt(xSN)
            Else
                xSN += 1
            End If
        End While
        xSN = 0
        While (xSN <= RkArr(CREDIT).Count - 1)
            If RkArr(CREDIT)(xSN)(1) = xSelAcId Then
                RkArr(4) -= RkArr(CREDIT)(xSN)(3)
                RkArr(CREDIT).RemoveAt(xSN)
            Else
                xSN += 1
            End If
        End While

        ' A zero or positive opening balance is placed on the CREDIT side, and its amount is added
        ' to that side's total two slots on.
        xBal = IIf(OpeBal >= 0, CREDIT, DEBIT)
        RkArr(xBal).Insert(0, {Nothing, 0, 0, 0, "", "", 0, 0, "", ""})
        RkArr(xBal)(0)(1) = xSelAcId
        RkArr(xBal)(0)(2) = -1
        RkArr(xBal)(0)(3) = Math.Abs(OpeBal)
        RkArr(xBal + 2) += Math.Abs(OpeBal)
        If AFlag = True Then CloBal = RkArr(4) - RkArr(3)

        xBal = IIf(CloBal >= 0, DEBIT, CREDIT)
        RkArr(xBal).Add({Nothing, 0, 0, 0, "", "", 0, 0, "", ""})
        xSN = RkArr(xBal).Count - 1
        RkArr(xBal)(xSN)(1) = xSelAcId
        RkArr(xBal)(xSN)(2) = -2
        RkArr(xBal)(xSN)(3) = Math.Abs(CloBal)
        RkArr(xBal + 2) += Math.Abs(CloBal)

        'Swap
        Dim xArr
        ' The lists are cloned so each side gets a copy, not the other side's list.
        xArr = RkArr(DEBIT)
        RkArr(DEBIT) = RkArr(CREDIT).Clone
        RkArr(CREDIT) = xArr.Clone

        Dim xTot
        xTot = RkArr(3)
        RkArr(3) = RkArr(4)
        RkArr(4) = xTot

        Return RkArr
    End Function

    ''' <summary>
    ''' Adds the stored opening balance to the sum of entries posted on xSelAcId before Dt. With
    ''' RetClosing the sum also covers Dt itself. Dates are compared by the VAL of their text.
    ''' </summary>
    Public Function GetOpClBalDt(ByVal Dt As String, ByVal xSelAcId As Integer, Optional ByVal RetClosing As Boolean = False) As Double

        Dim xBal As Double = 0.0

        xBal += Tool.GetValue(structY.Con, "SELECT OPBAL FROM BALANCE WHERE SRNO = " & xSelAcId, True)

        xBal += Tool.GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM LEDGER WHERE DBACC = " & xSelAcId & " and VAL(DATE) <" & IIf(RetClosing, "=", "") & " VAL('" & Replace(Dt, "'", "''") & "')", True)

        Return xBal
    End Function

    Public Function FillLedgerArr() As Boolean
        Dim xRow As Integer, xAcCol As Integer
        xAcCol = 1

        Dim xRkArr(9)
        InitRKArrArray(RkArr)

        ' Positive amounts go to DEBIT and others to CREDIT, with the absolute value stored.
        ' Cloning xRkArr gives each row its own array.
        CmdLedg = New OleDb.OleDbCommand("SELECT * FROM LEDGER WHERE Amount <> 0 AND DBACC = " & SelAcId & " ORDER BY DATE", xYrCon)
        DrLedg = CmdLedg.ExecuteReader
        Try
        While DrLedg.Read
            If DrLedg("Amount") > 0 Then xAcCol = DEBIT Else xAcCol = CREDIT
            RkArr(xAcCol).Add(xRkArr.Clone)

            xRow = RkArr(xAcCol).Count - 1
            RkArr(xAcCol)(xRow)(1) = DrLedg("CrAcc")
            RkArr(xAcCol)(xRow)(2) = DrLedg("Date")
            RkArr(xAcCol)(xRow)(3) = Math.Abs(DrLedg("Amount"))
            RkArr(xAcCol)(xRow)(4) = DrLedg("RefNo")
            RkArr(xAcCol)(xRow)(5) = DrLedg("Remark")
            RkArr(xAcCol)(xRow)(6) = DrLedg("Link")
            RkArr(xAcCol)(xRow)(7) = DrLedg("EntType")
            ' If the party lookup fails, slots 8 and 9 are left unset without any notice.
            Try
                RkArr(xAcCol)(xRow)(8) = Tool.GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & DrLedg("CrAcc"), True)
                RkArr(xAcCol)(xRow)(9) = CompArr(CNICKNM)
            Catch
            End Try
            RkArr(IIf(xAcCol = DEBIT, 3, 4)) += Math.Abs(DrLedg("Amount"))
        End While
        Finally
        Tool.DisposeCmd(CmdLedg, DrLedg)
        End Try
        Return True
    End Function

    Public Function GetDtDbCr(ByVal Dt As String, ByVal xSelAcId As Integer) As Boolean
        Dim xRow As Integer, xAcCol As Integer
        xAcCol = 1

        Dim xRkArr(9)
        InitRKArrArray(RkArr)
        ' Journal entries are excluded. Cash entries are kept only when they involve xSelAcId, and
        ' slot 2 holds 1 instead of a date.
        CmdLedg = New OleDb.OleDbCommand("SELECT * FROM LEDGER WHERE EntType <> " & L_JOUR & " and DATE = ? ORDER BY DBACC", structY.Con)
        ' A Nothing date is sent as an empty string.
        CmdLedg.Parameters.AddWithValue("@Dt", If(Dt, ""))
        DrLedg = CmdLedg.ExecuteReader
        Try
        While DrLedg.Read
            If (DrLedg("EntType") = L_CASH) And Not (DrLedg("DbAcc") = xSelAcId Or DrLedg("CrAcc") = xSelAcId) Then Continue While

            If DrLedg("Amount") > 0 Then xAcCol = DEBIT Else xAcCol = CREDIT
            RkArr(xAcCol).Add(xRkArr.Clone)

            xRow = RkArr(xAcCol).Count - 1
            RkArr(xAcCol)(xRow)(1) = DrLedg("DbAcc")
            RkArr(xAcCol)(xRow)(2) = 1
            RkArr(xAcCol)(xRow)(3) = Math.Abs(DrLedg("Amount"))
            RkArr(xAcCol)(xRow)(4) = DrLedg("RefNo")
            RkArr(xAcCol)(xRow)(5) = DrLedg("Remark")
            RkArr(xAcCol)(xRow)(6) = DrLedg("Link")
            RkArr(xAcCol)(xRow)(7) = DrLedg("EntType")
            Try
                RkArr(xAcCol)(xRow)(8) = Tool.GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & DrLedg("DbAcc"), True)
                RkArr(xAcCol)(xRow)(9) = CompArr(CNICKNM)
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            RkArr(IIf(xAcCol = DEBIT, 3, 4)) += Math.Abs(DrLedg("Amount"))
        End While
        Finally
        Tool.DisposeCmd(CmdLedg, DrLedg)
        End Try
        Return True
    End Function

End Class
End Namespace
