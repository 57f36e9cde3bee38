' Rebuilds derived account balances, ledger postings and stock figures by rereading stored
' transaction tables in SRNO order. The three Rct_ routines read purchase or sale, return and note
' rows. For each row they post the Amount as one debit and one credit through PostEntToBal, fill a
' ten-slot PData array, hand it to PostToLedg and add one to the caller's LVal. GoodsRectify
' zeroes the stock columns of subgoods and then replays every gooddet row into them. Every outer
' reader goes through the shared structY.Cmd and structY.Dr on structY.Con, so these routines must
' run one after another, each releasing its reader through DisposeCmd before the next starts.
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class DataRectify
    Inherits Form

    ''' <summary>
    ''' A nonzero Flag selects the PURCH table and a zero Flag selects SALE. A purchase debits
    ''' TradAcc and credits Party, and a sale does the reverse. LVal is passed by reference and ends
    ''' raised by the number of rows read.
    ''' </summary>
    Public Function Rct_PsUpDt(ByRef LVal As Integer, Optional Flag As Integer = 0)
        Dim PData(9) As Object
        structY.Cmd = New OleDbCommand("SELECT * FROM [" & IIf(Flag <> 0, "PURCH", "SALE") & "] ORDER BY SRNO", structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader
        While structY.Dr.Read
            If Flag <> 0 Then 'Purchase
                PostEntToBal(structY.Dr.Item("TradAcc"), DEBIT, ADDITION, structY.Dr.Item("Amount"))
                PostEntToBal(structY.Dr.Item("Party"), CREDIT, ADDITION, structY.Dr.Item("Amount"))
            Else 'Sale
                PostEntToBal(structY.Dr.Item("Party"), DEBIT, ADDITION, structY.Dr.Item("Amount"))
                PostEntToBal(structY.Dr.Item("TradAcc"), CREDIT, ADDITION, structY.Dr.Item("Amount"))
            End If
            PData(LDATE) = structY.Dr.Item("Date")
            PData(LADATE) = structY.Dr.Item("Date")
            ' The debit and credit slots follow the same choice as the PostEntToBal calls above,
            ' so the ledger entry matches the balance postings.
            PData(LDBACC) = IIf(Flag <> 0, structY.Dr.Item("TradAcc"), structY.Dr.Item("party"))
            PData(LAMNT) = structY.Dr.Item("Amount")
            PData(LREFNO) = structY.Dr.Item("Bill")
            PData(LCRACC) = IIf(Flag <> 0, structY.Dr.Item("party"), structY.Dr.Item("TradAcc"))
            PData(LREMARK) = structY.Dr.Item("Remark")
            PData(LLINK) = structY.Dr.Item("SRNO")
            PostToLedg(PData, True, IIf(Flag <> 0, L_PURCHASE, L_SALE))
            ' Stamps the bill's date onto its gooddet lines: those with flag BILL_IN for a
            ' purchase or BILL_OUT for a sale and SLINK equal to this SRNO. The date is placed
            ' into the SQL as quoted text.
            DBQuery(structY.Con, "UPDATE GOODDET SET [DATE] = '" & structY.Dr.Item("Date") & "' WHERE FLAG = " & IIf(Flag <> 0, BILL_IN, BILL_OUT) & " AND SLINK = " & structY.Dr.Item("SRNO"), True, True, "")
            LVal = LVal + 1
        End While
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Return True
    End Function
    ''' <summary>
    ''' Mirrors Rct_PsUpDt for returns: a nonzero Flag reads PRET, where Party is debited and
    ''' TradAcc credited. A zero Flag reads SRET with the sides swapped. Unlike sales and purchases,
    ''' no gooddet dates are touched here.
    ''' </summary>
    Public Function Rct_PsRetUpDt(ByRef LVal As Integer, Optional Flag As Integer = 0)
        Dim PData(9) As Object
        structY.Cmd = New OleDbCommand("SELECT * FROM [" & IIf(Flag <> 0, "PRET", "SRET") & "] ORDER BY SRNO", structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader
        While structY.Dr.Read
            If Flag <> 0 Then 'Purchase
                PostEntToBal(structY.Dr.Item("TradAcc"), CREDIT, ADDITION, structY.Dr.Item("Amount"))
                PostEntToBal(structY.Dr.Item("Party"), DEBIT, ADDITION, structY.Dr.Item("Amount"))
            Else 'Sale
                PostEntToBal(structY.Dr.Item("Party"), CREDIT, ADDITION, structY.Dr.Item("Amount"))
                PostEntToBal(structY.Dr.Item("TradAcc"), DEBIT, ADDITION, structY.Dr.Item("Amount"))
            End If
            PData(LDATE) = structY.Dr.Item("Date")
            PData(LADATE) = structY.Dr.Item("Date")
            PData(LDBACC) = IIf(Flag <> 0, structY.Dr.Item("party"), structY.Dr.Item("TradAcc"))
            PData(LAMNT) = structY.Dr.Item("Amount")
            PData(LREFNO) = structY.Dr.Item("Bill")
            PData(LCRACC) = IIf(Flag <> 0, structY.Dr.Item("TradAcc"), structY.Dr.Item("party"))
            PData(LREMARK) = structY.Dr.Item("Remark")
            PData(LLINK) = structY.Dr.Item("SRNO")
            PostToLedg(PData, True, IIf(Flag <> 0, L_PRET, L_SRET))
            LVal = LVal + 1
        End While
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Return True
    End Function
    ''' <summary>
    ''' A row whose Flag equals L_DNOTE debits Party and credits NAcc. Any other Flag value is
    ''' treated as a credit note with the sides reversed, and the Note column becomes the reference
    ''' number.
    ''' </summary>
    Public Function Rct_NoteUpDt(ByRef LVal As Integer)
        Dim PData(9) As Object
        structY.Cmd = New OleDbCommand("SELECT * FROM [NOTE] ORDER BY SRNO", structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader
        While structY.Dr.Read
            If structY.Dr.Item("Flag") = L_DNOTE Then
                PostEntToBal(structY.Dr.Item("Party"), DEBIT, ADDITION, structY.Dr.Item("Amount"))
                PostEntToBal(structY.Dr.Item("NAcc"), CREDIT, ADDITION, structY.Dr.Item("Amount"))
            Else
                PostEntToBal(structY.Dr.Item("NAcc"), DEBIT, ADDITION, structY.Dr.Item("Amount"))
                PostEntToBal(structY.Dr.Item("Party"), CREDIT, ADDITION, structY.Dr.Item("Amount"))
            End If
            PData(LDATE) = structY.Dr.Item("Date")
            PData(LADATE) = structY.Dr.Item("Date")
            PData(LDBACC) = IIf(structY.Dr.Item("Flag") = L_DNOTE, structY.Dr.Item("Party"), structY.Dr.Item("NAcc"))
            PData(LAMNT) = structY.Dr.Item("Amount")
            PData(LREFNO) = structY.Dr.Item("Note")
            PData(LCRACC) = IIf(structY.Dr.Item("Flag") = L_DNOTE, structY.Dr.Item("NAcc"), structY.Dr.Item("Party"))
            PData(LREMARK) = structY.Dr.Item("Remark")
            PData(LLINK) = structY.Dr.Item("SRNO")
            PostToLedg(PData, True, IIf(structY.Dr.Item("Flag") = L_DNOTE, L_DNOTE, L_CNOTE))
            LVal = LVal + 1
        End While
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Return True
    End Function

    ''' <summary>
    ''' The order matters: UpDtGDetRect adds each quantity onto the values already stored in
    ''' subgoods. If ResetGBal did not zero them first, a second run would double every total.
    ''' </summary>
    Public Function GoodsRectify()
        ResetGBal()
        UpDtGDetRect()
        UpDtPSubRect()
        UpdtSubGoodsBalVal(0)
        Return True
    End Function
    ''' <summary>
    ''' Has no WHERE clause, so every subgoods row loses its quantity totals and its current
    ''' quantity and value figures.
    ''' </summary>
    Public Function ResetGBal()
        Dim TStr As String
        TStr = "UPDATE subgoods SET OpBal = 0," & _
            "Purchase = 0," & _
            "Sale = 0," & _
            "Produce = 0," & _
            "Consume = 0," & _
            "OthPurch = 0," & _
            "OthSale = 0," & _
            " PRet = 0," & _
            "SRet = 0," & _
            "CURBALQTY = 0," & _
            "CUROPVAL = 0," & _
            "CURBALVAL = 0," & _
            "CURSAVAL = 0"
        DBQuery(structY.Con, TStr, True, True, "")
        Return True
    End Function
    Public Function UpDtGDetRect()
        Try
            Dim TotQty As Double = 0, Nam As String = "", Gtype As String
            structY.Cmd = New OleDbCommand("SELECT * FROM gooddet ORDER BY SRNO", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            While structY.Dr.Read
                ' Looks up the stock item by SRNO = GOODS. Because each pass reads the row fresh,
                ' it sees the totals written by earlier passes, which lets quantities add up.
                Dim t_Cmd As OleDbCommand = New OleDbCommand("SELECT * FROM SUBGOODS WHERE SRNO = " & structY.Dr.Item("GOODS"), structY.Con)
                Dim t_Dr As OleDbDataReader = t_Cmd.ExecuteReader
                t_Dr.Read()
                If Not t_Dr.HasRows Then
                    ' TYPE 1 maps to Raw Material, 2 to Finished Product and 3 to Trading Item.
                    ' Any other value, including 0, maps to Work in progress.
                    Gtype = IIf(structY.Dr.Item("TYPE") = 1, "Raw Material", (IIf(structY.Dr.Item("TYPE") = 2, "Finished Product", (IIf(structY.Dr.Item("TYPE") = 3, "Trading Item", "Work in progress")))))
                    ' Single quotes are doubled so that names and codes containing apostrophes
                    ' stay valid SQL string literals.
                    DBQuery(structY.Con, _
                            "INSERT INTO subgoods " &
                            "(SRNO,GNAME,GCODE,GTYPESTR) " &
                            "VALUES (" & structY.Dr.Item("GOODS") &
                            ",'" & Replace(structY.Dr.Item("GNAME").ToString, "'", "''") &
                            "','" & Replace(structY.Dr.Item("GCODE").ToString, "'", "''") &
                            "','" & Gtype & "')", True, False, " SRNO = " & structY.Dr.Item("GOODS"))
                Else
                    TotQty = 0
                    Nam = ""
                    ' The Flag picks which subgoods column grows. For example, a BILL_IN or
                    ' CHALL_IN line with Qty 5 against a stored Purchase of 10 writes Purchase =
                    ' 15.
                    Select Case structY.Dr.Item("Flag")
                        Case BILL_IN, CHALL_IN
                            TotQty = t_Dr.Item("Purchase") + structY.Dr.Item("Qty")
                            Nam = "Purchase"
                        Case BILL_OUT, CHALL_OUT
                            TotQty = t_Dr.Item("Sale") + structY.Dr.Item("Qty")
                            Nam = "Sale"
                        Case OTH_IN
                            TotQty = t_Dr.Item("OthPurch") + structY.Dr.Item("Qty")
                            Nam = "OthPurch"
                        Case OTH_OUT
                            TotQty = t_Dr.Item("OthSale") + structY.Dr.Item("Qty")
                            Nam = "OthSale"
                        Case OPEN_IN
                            TotQty = t_Dr.Item("OpBal") + structY.Dr.Item("Qty")
                            Nam = "OpBal"
                        Case RET_SALE
                            TotQty = t_Dr.Item("Sret") + structY.Dr.Item("Qty")
                            Nam = "Sret"
                        Case RET_PURC
                            TotQty = t_Dr.Item("PRet") + structY.Dr.Item("Qty")
                            Nam = "PRet"
                    End Select
                    ' A Flag that matches none of the cases leaves Nam empty, so that line changes
                    ' no column.
                    If Nam.Trim <> "" Then DBQuery(structY.Con, "UPDATE subgoods SET " & Nam & " = " & TotQty & " WHERE SRNO = " & t_Dr.Item("SRNO"), True, True, "")
                End If
                DisposeCmd(t_Cmd, t_Dr, Nothing)
            End While
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch ex As Exception
            ' Any error shows its description in a message box and releases the outer reader, and
            ' the function still returns True.
            MsgBox(Err.Description, vbCritical)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
        Return True
    End Function
End Class
End Namespace
