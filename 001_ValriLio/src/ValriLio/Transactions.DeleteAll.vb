' Recomputes stock and sales figures held in Jet (Access) databases, checks a master record before
' deleting it, and posts ledger and balance entries. All of it runs through the shared connections
' structY.Con, structC.Con and structM.Con and the helpers DBQuery, GetValue and DisposeCmd.
' UpdtSubGoodsBalVal and MkStkPagSale read rows and write derived totals back row by row on the
' connection they are reading. GPurch_Rate picks a rate for one goods code from its inward rows.
' DeleteAll looks through the year folders for non-zero activity before it deletes anything, and
' PostToLedgCon, PostEntToBalCon and UpDtClBalCon keep the LEDGER and BALANCE rows in step.
Namespace ValriLio
Partial Module Transactions

    ''' <summary>
    ''' A GoodsId of 0 recomputes every SUBGOODS row; any other value limits the work to the row
    ''' with that SRNO. Each UPDATE is issued on structY.Con while the reader on that connection is
    ''' still open.
    ''' </summary>
    Public Function UpdtSubGoodsBalVal(Optional GoodsId As Integer = 0) As Boolean
        Dim CurQty, OpVal, BalVal As Double
        Dim SaleVal As Double
        Dim xId As Integer = GoodsId
        Dim Cmd As New OleDb.OleDbCommand("SELECT * FROM SUBGOODS" & IIf(GoodsId = 0, "", " WHERE SRNO = " & GoodsId), structY.Con)
        Dim Dr = Cmd.ExecuteReader
        Do While Dr.Read
            ' A row that throws, for example on a null field in the arithmetic, is skipped and the
            ' loop moves on to the next row.
            Try
                xId = Dr("SRNO")
                OpVal = Math.Round(Dr("OPBAL") * Dr("OPRATE"), 2)
                ' Current quantity is all inflows minus all outflows. For example, OPBAL 10,
                ' PURCHASE 5 and SALE 3 with the rest 0 gives 12.
                CurQty = Dr("OPBAL") + Dr("PURCHASE") + Dr("PRODUCE") + Dr("OTHPURCH") + Dr("SRET") - (Dr("SALE") + Dr("CONSUME") + Dr("OTHSALE") + Dr("PRET"))
                ' Balance value is priced at PURRATE and sale value (next line) at CURSALE, each
                ' rounded to 2 places. For example, 12 at 7.5 gives 90.
                BalVal = Math.Round(CurQty * Dr("PURRATE"), 2)
                SaleVal = Math.Round(CurQty * Dr("CURSALE"), 2)
                DBQuery(structY.Con, "UPDATE SubGoods SET [CURBALQTY] = " & CurQty & ",[CUROPVAL] = " & OpVal & ",[CURBALVAL] = " & BalVal & ",[CURSAVAL] = " & SaleVal & " WHERE [SRNO] = " & xId, True, True, "")
            Catch

            End Try
        Loop
        DisposeCmd(Cmd, Dr, Nothing)
    End Function
    ''' <summary>
    ''' For each inward GOODDET row, sums the outward rows of the same goods whose PRefNo equals its
    ''' GRefNo, and stores the totals in that row's SaleQty and SaleAmt.
    ''' </summary>
    Public Function MkStkPagSale() As Boolean
        Dim TotSalAmt, SalQty As Double
        TotSalAmt = 0 : SalQty = 0
        structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM [GOODDET] WHERE [TYPE] = " & G_IN, structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader
        Do While structY.Dr.Read
            ' A blank GRefNo resets both totals to 0, so outward rows with a blank PRefNo are
            ' never matched to it.
            If structY.Dr!GRefNo.ToString.Trim <> "" Then
                ' Single quotes are doubled so that a reference containing a quote stays a valid
                ' SQL literal.
                SalQty = GetValue(structY.Con, "SELECT SUM([Qty]) FROM [GOODDET] WHERE [Type] = " & G_OUT & " and [Goods] = " & structY.Dr!Goods & " and [PRefNo] = '" & Replace(structY.Dr!GRefNo.ToString, "'", "''") & "'", True)
                TotSalAmt = GetValue(structY.Con, "SELECT SUM([Qty] * [Rate]) FROM [GOODDET] WHERE [Type] = " & G_OUT & " and [Goods] = " & structY.Dr!Goods & " and [PRefNo] = '" & Replace(structY.Dr!GRefNo.ToString, "'", "''") & "'", True)
            Else
                TotSalAmt = 0 : SalQty = 0
            End If
            ' Outward rows of 2 at 10.5 and 3 at 11 give SaleQty 5 and SaleAmt 54.
            DBQuery(structY.Con, "UPDATE [GOODDET] SET [SaleQty] = " & SalQty & ", [SaleAmt] = " & Math.Round(TotSalAmt, 2) & " WHERE [SRNO] = " & structY.Dr!SRNO, True, True, "")
        Loop
        ' The shared structY.Cmd and structY.Dr are disposed here, so a caller must not expect
        ' them to stay usable.
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
    End Function
    '   PVal---->1 for Purchase,2 for Min rate,3 for Max Rate,others for last purchase rate
    Function GPurch_Rate(PVal As Integer, GCode As Integer, ByRef PrcRate As Double, OpRate As Double, PurcRate As Double)
        ' Amt starts at OpRate. Modes 2 and 3 therefore compare against the opening rate, and a
        ' goods code with no inward rows returns OpRate in every mode.
        Dim Amt As Double
        Try
            Dim MQty, MAmt As Double
            MQty = 0 : MAmt = 0 : Amt = OpRate
            Dim sSQL As String
            ' Rows come in SRNO order, so mode 4 ends with the rate of the highest SRNO.
            sSQL = "SELECT * FROM gooddet WHERE Goods = " & GCode & " AND Type = " & G_IN & " ORDER BY SRNO"
            structY.Cmd = New OleDb.OleDbCommand(sSQL, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader

            Do While structY.Dr.Read
                Select Case PVal
                    Case 1
                        MQty += structY.Dr!Qty
                        MAmt += structY.Dr!Qty * structY.Dr!Rate
                    Case 2
                        ' A running value of zero or less is replaced rather than compared, so a
                        ' zero opening rate cannot hold the minimum at 0. For example, OpRate 0
                        ' with rates 12 then 10 gives 10.
                        If Amt > 0 Then Amt = Math.Min(Amt, structY.Dr!Rate) Else Amt = structY.Dr!Rate
                    Case 3
                        Amt = Math.Max(Amt, structY.Dr!Rate)
                    Case 4
                        Amt = structY.Dr!Rate
                    Case Else
                        ' PurcRate is taken only when at least one inward row exists; otherwise
                        ' OpRate is kept.
                        Amt = PurcRate
                End Select
            Loop
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            ' Weighted average. For example, 10 at 5 plus 30 at 7 gives 260/40 = 6.5. With zero
            ' total quantity, OpRate stays.
            If PVal = 1 Then If MQty > 0 Then Amt = MAmt / MQty
            PrcRate = Amt
        Catch
            ' On an error the reader is closed and the message is shown, and the rate reached so
            ' far is still assigned to nothing but is returned.
            If structY.Dr IsNot Nothing AndAlso Not structY.Dr.IsClosed Then structY.Dr.Close()
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return Amt
    End Function
    ''' <summary>
    ''' Flag picks the balance table, which lives in each year database, and the master table, which
    ''' is deleted through structC.Con. The result is False for an unknown flag, for any year
    ''' showing a balance or movement, or for any error.
    ''' </summary>
    Public Function DeleteAll(xMasterId As Integer, Flag As Integer) As Boolean
        DeleteAll = True
        Dim ChkCon As OleDb.OleDbConnection = Nothing
        Dim ChkDBFath As String = GCOMPPATH
        Dim ChkString, ChkString2, DelString As String
        ChkString = "" : ChkString2 = "" : DelString = ""
        Select Case Flag
            Case D_PARTY
                ChkString = "SELECT SRNO FROM BALANCE WHERE (OPBAL <> 0 OR DBBAL <> 0 OR CRBAL <> 0) AND SRNO = " & xMasterId
                DelString = "DELETE FROM BALANCE WHERE SRNO = " & xMasterId
                ChkString2 = "DELETE FROM Party WHERE SRNO = " & xMasterId
            Case D_GOODS
                ChkString = "SELECT SRNO FROM SUBGOODS WHERE (OpBal <> 0 or Purchase <> 0 or Produce <> 0 or OthPurch <> 0 or Sale <> 0 or OthSale <> 0 or Consume <> 0) AND SRNO = " & xMasterId
                DelString = "DELETE FROM SUBGOODS WHERE SRNO = " & xMasterId
                ChkString2 = "DELETE FROM GOODS WHERE SRNO = " & xMasterId
            Case D_GSTGOODS
                ChkString = "SELECT SRNO FROM GSUBGOODS WHERE (OpBal <> 0 or Purchase <> 0 or Sale <> 0) AND SRNO = " & xMasterId
                DelString = "DELETE FROM GSUBGOODS WHERE SRNO = " & xMasterId
                ChkString2 = "DELETE FROM GGOODS WHERE SRNO = " & xMasterId
            Case Else
                DeleteAll = False
        End Select
        If DeleteAll = True Then
            Dim m As Integer = 0
            PrgBar.ProgressBar1.Maximum = CurrYear - 2017
            PrgBar.ProgressBar1.Value = 0
            PrgBar.ProgressBar1.Step = 1
            PrgBar.ShowPrgsForm("")
            For m = 2017 To CurrYear
                Try
                    PrgBar.ShowProgress()
                    ' Each year has its own folder, named by the year, under GCOMPPATH.
                    ChkDBFath = GCOMPPATH & "\" & m
                    If My.Computer.FileSystem.DirectoryExists(ChkDBFath) = True Then
                        ' The current year reuses the open structY.Con; earlier years open their
                        ' own ACCYEAR.mdb with MstrPswd.
                        If m = CurrYear Then
                            ChkCon = structY.Con
                        Else
                            If My.Computer.FileSystem.FileExists(ChkDBFath & "\" & "ACCYEAR.mdb") Then
                                ChkCon = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ChkDBFath & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & MstrPswd)
                                ChkCon.Open()
                            Else
                                Continue For
                            End If
                        End If
                        ' Any matching row means the record still has activity, so deletion is
                        ' refused. Only connections opened here are closed, because structY.Con is
                        ' shared.
                        If GetValue(ChkCon, ChkString, True) > 0 Then
                            DeleteAll = False : If m <> CurrYear Then ChkCon.Close()
                            Exit For
                        End If
                        Try
                            If DeleteAll = True Then
                                If m <> CurrYear Then ChkCon.Close()
                                ' When the group type is 2, the same check runs in that year's
                                ' folder of every company listed in COMPANY with the same group
                                ' type and link, found under COMPPATH.
                                If CompArr(CNGRPTYPE) = 2 Then
                                    Dim Cmd As New OleDb.OleDbCommand("SELECT SRNO FROM COMPANY WHERE NGRPTYPE=" & CompArr(CNGRPTYPE) & " AND NGLINK=" & CompArr(CNGLINK), structM.Con)
                                    Dim Dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
                                    Do While Dr.Read
                                        ChkDBFath = COMPPATH & "\" & Dr!SRNO & "\" & m
                                        If My.Computer.FileSystem.DirectoryExists(ChkDBFath) = True Then
                                            If My.Computer.FileSystem.FileExists(ChkDBFath & "\" & "ACCYEAR.mdb") Then
                                                ChkCon = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ChkDBFath & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & MstrPswd)
                                                ChkCon.Open()
                                            Else
                                                Continue Do
                                            End If
                                            If GetValue(ChkCon, ChkString, True) > 0 Then
                                                DeleteAll = False : ChkCon.Close()
                                                Exit Do
                                            End If
                                            ChkCon.Close()
                                        End If
                                    Loop
                                    DisposeCmd(Cmd, Dr, Nothing)
                                    ' ChkCon is pointed back at structY.Con so that the delete
                                    ' after the loop targets the current-year database.
                                    If m = CurrYear Then ChkCon = structY.Con
                                End If
                            End If
                        Catch
                            DeleteAll = False
                        End Try
                        If DeleteAll = False Then Exit For
                    End If
                Catch
                    DeleteAll = False : Exit For
                End Try
            Next
            ' After a full loop m is CurrYear + 1, so m - 1 equals CurrYear and the shared
            ' connection is left open. The balance row is removed first, then the master row.
            If DeleteAll = True Then
                DBQuery(ChkCon, DelString, True, True, "")
                If m - 1 <> CurrYear Then ChkCon.Close()
                DBQuery(structC.Con, ChkString2, True, True, "")
            End If
            PrgBar.Close()
        End If
    End Function
    Public Sub PostEntToBalCon(AccNo As Integer, DbType As Integer, AcType As Integer, Amt As Double, xCon As OleDb.OleDbConnection)
        ' ADDITION adds the amount; any other AcType subtracts it, which reverses an earlier
        ' posting.
        Dim mAmt As Double = IIf(AcType = ADDITION, Amt, -Amt)
        If DbType = DEBIT Then
            DBQuery(xCon, "UPDATE BALANCE SET DbBal = DbBal + " & mAmt & " WHERE SRNO = " & AccNo, True, True, "")
        Else
            DBQuery(xCon, "UPDATE BALANCE SET CrBal = CrBal + " & mAmt & " WHERE SRNO = " & AccNo, True, True, "")
        End If
        UpDtClBalCon(AccNo, xCon)
    End Sub
    Public Sub UpDtClBalCon(xAccNo As Integer, xCon As OleDb.OleDbConnection)
        ' ClBal = OpBal + DbBal - CrBal, so 100 + 50 - 30 gives 120. An xAccNo of 0 or less
        ' recomputes every BALANCE row.
        DBQuery(xCon, "UPDATE BALANCE SET ClBal = OpBal + DbBal - CrBal" & IIf(xAccNo > 0, " WHERE SRNO = " & xAccNo, ""), True, True, "")
    End Sub
    Public Sub LedgBackEffCon(xEntType As Integer, xLinkId As Integer, xCon As OleDb.OleDbConnection)
        ' Removes every LEDGER row with this entry type and link, which includes both rows of each
        ' pair PostToLedgCon writes.
        DBQuery(xCon, "DELETE FROM LEDGER WHERE EntType = " & xEntType & " AND LINK = " & xLinkId, True, True, "")
    End Sub
    ''' <summary>
    ''' Party names and types are read through cCon, while the ledger rows are written through xCon.
    ''' When xRemFlag is set, earlier rows for the same link are removed first, so posting an edited
    ''' entry again does not duplicate it.
    ''' </summary>
    Public Sub PostToLedgCon(xDataArr As Object, xRemFlag As Boolean, xEntType As Integer, cCon As OleDb.OleDbConnection, xCon As OleDb.OleDbConnection)
        If xRemFlag = True Then LedgBackEffCon(xEntType, xDataArr(LLINK), xCon)
        ' The pair takes nExtraId and nExtraId + 1 as its SrNo values.
        Dim nExtraId As Integer = GetNextId(xCon, "LEDGER", -1)

        ' Only names and free text have their quotes doubled; PTYPE values go into the SQL as
        ' read.
        Dim DbPartyNm As String = Replace(GetValue(cCon, "SELECT NAME FROM PARTY WHERE SRNO = " & xDataArr(LDBACC), True), "'", "''")
        Dim DbPartyTy As String = GetValue(cCon, "SELECT PTYPE FROM PARTY WHERE SRNO = " & xDataArr(LDBACC), True)
        Dim CrPartyNm As String = Replace(GetValue(cCon, "SELECT NAME FROM PARTY WHERE SRNO = " & xDataArr(LCRACC), True), "'", "''")
        Dim CrPartyTy As String = GetValue(cCon, "SELECT PTYPE FROM PARTY WHERE SRNO = " & xDataArr(LCRACC), True)
        Dim RefNo As String = Replace(xDataArr(LREFNO) & "", "'", "''")
        Dim Remark As String = Replace(xDataArr(LREMARK) & "", "'", "''")

        ' The first row carries the debit account with the amount as given, and VNO is left empty.
        DBQuery(xCon, "INSERT INTO LEDGER ([SrNo],[Date],[ADate],[DbAcc],[Amount],[Refno],[CrAcc],[Remark],[Link],[EntType],[VNO],[DPARTYNM],[DPARTYTY],[CPARTYNM],[CPARTYTY]) VALUES (" & nExtraId & ",'" & xDataArr(LDATE) & "','" & xDataArr(LADATE) & "'," & xDataArr(LDBACC) & "," & xDataArr(LAMNT) & "," & "'" & RefNo & "'," & xDataArr(LCRACC) & ",'" & Remark & "'," & xDataArr(LLINK) & "," & xEntType & ",''," & "'" & DbPartyNm & "','" & DbPartyTy & "','" & CrPartyNm & "','" & CrPartyTy & "')", True, False, "")
        ' The mirror row swaps the debit and credit accounts and negates the amount, so each
        ' account carries its own side. The party name columns swap with them.
        DBQuery(xCon, "INSERT INTO LEDGER ([SrNo],[Date],[ADate],[DbAcc],[Amount],[Refno],[CrAcc],[Remark],[Link],[EntType],[VNO],[DPARTYNM],[DPARTYTY],[CPARTYNM],[CPARTYTY]) VALUES (" & nExtraId + 1 & ",'" & xDataArr(LDATE) & "','" & xDataArr(LADATE) & "'," & xDataArr(LCRACC) & "," & -(xDataArr(LAMNT)) & "," & "'" & RefNo & "'," & xDataArr(LDBACC) & ",'" & Remark & "'," & xDataArr(LLINK) & "," & xEntType & ",''," & "'" & CrPartyNm & "','" & CrPartyTy & "','" & DbPartyNm & "','" & DbPartyTy & "')", True, False, "")
    End Sub

End Module
End Namespace
