Namespace ValriLio
Partial Module Transactions

    Public Function RefreshOpBalRecord(Optional RectFlag As Boolean = False) As Boolean
        Try
            Dim ClsPtyCount As Integer = Val(GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE ISCLOSE<>'Y' OR (ISCLOSE='Y' AND (VAL(CLOSEYR)<=0 OR VAL(CLOSEYR)>" & CurrYear & "))", True))
            Dim BalPtyCount As Integer = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM BALANCE", True))

            If ClsPtyCount = BalPtyCount = False Or RectFlag = True Then
                structC.Cmd = New OleDb.OleDbCommand("SELECT * FROM party ORDER BY SRNO", structC.Con)
                structC.Dr = structC.Cmd.ExecuteReader
                Try

                Do While structC.Dr.Read
                    If structC.Dr("ISCLOSE").ToString = "Y" And Val(structC.Dr("CLOSEYR")) > 0 And Val(structC.Dr("CLOSEYR")) <= CurrYear Then
                        DBQuery(structY.Con, "DELETE FROM BALANCE WHERE SRNO = " & structC.Dr("SRNO"), False, True, "")
                    Else
                        Dim MstCmd As New OleDb.OleDbCommand("SELECT * FROM BALANCE WHERE SRNO = " & structC.Dr("SRNO"), structY.Con)
                        Dim MstDr As OleDb.OleDbDataReader = MstCmd.ExecuteReader
                        Try
                        MstDr.Read()

                        If MstDr.HasRows = False Then
                            DBQuery(structY.Con, "INSERT INTO Balance (SRNO,TYPE,PARTYNM,PARTYPTY) VALUES (" & structC.Dr("SRNO") & "," & structC.Dr("TYPE") & ",'" & structC.Dr("NAME").ToString.Replace("'", "''") & "','" & structC.Dr("PTYPE").ToString.Replace("'", "''") & "')", True, False, "")
                            DBQuery(structY.Con, "UPDATE Balance SET DBNAME = '" & structC.Dr("DBGROUP").ToString.Replace("'", "''") & "', CRNAME = '" & structC.Dr("CRGROUP").ToString.Replace("'", "''") & "',DBID = " & structC.Dr("DBSIDE") & ", CRID = " & structC.Dr("CRSIDE") & " WHERE SRNO = " & structC.Dr("SRNO"), True, True, "")
                            DBQuery(structY.Con, "UPDATE Balance SET GSTNO = '" & structC.Dr("GSTNO").ToString.Replace("'", "''") & "' WHERE SRNO = " & structC.Dr("SRNO"), False, True, "")
                            DBQuery(structY.Con, "UPDATE Balance SET GREGTYPE='" & structC.Dr("GREGTYPE").ToString.Replace("'", "''") & "',GREGID = " & structC.Dr("GREGID") & " WHERE SRNO = " & structC.Dr("SRNO"), False, True, "")
                            DBQuery(structY.Con, "UPDATE Balance SET viewcs = '" & structC.Dr("viewcs").ToString.Replace("'", "''") & "' WHERE SRNO = " & structC.Dr("SRNO"), False, True, "")

                            DBQuery(structY.Con, "UPDATE Balance SET PAREA = '" & structC.Dr("AREA").ToString.Replace("'", "''") & "', PCITY = '" & structC.Dr("CITY").ToString.Replace("'", "''") & "' WHERE SRNO = " & structC.Dr("SRNO"), False, True, "")
                            Try
                                DBQuery(structY.Con, "UPDATE Balance SET UDYMREGNO='" & structC.Dr("UDYMREGNO").ToString.Trim.Replace("'", "''") & "' WHERE SRNO = " & structC.Dr("Srno"), False, True, "")
                            Catch
                            End Try
                        End If
                        Finally
                            DisposeCmd(MstCmd, MstDr, Nothing)
                        End Try
                    End If
                Loop

                UpdtDBNullField(structY.Con, "Balance", "")
                Finally
                    DisposeCmd(structC.Cmd, structC.Dr, Nothing)
                End Try
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Dim TrdType As Integer = 0
        Dim PtyType As Integer = 0

        Try
            Dim Gsalecmd As New OleDb.OleDbCommand("SELECT * FROM GSALE", structY.Con)
            Dim GsaleDr As OleDb.OleDbDataReader = Gsalecmd.ExecuteReader
            Try
            Do While GsaleDr.Read
                TrdType = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO = " & GsaleDr("TRADACC"), True)
                PtyType = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO = " & GsaleDr("PARTY"), True)
                DBQuery(structY.Con, "UPDATE GSALE SET TRADETYPE=" & TrdType & ", PARTYTYPE=" & PtyType & " WHERE SRNO = " & GsaleDr("SRNO"), False, True, "")
            Loop

            Finally
                DisposeCmd(Gsalecmd, GsaleDr, Nothing)
            End Try
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Try
            Dim GPurChCmd As New OleDb.OleDbCommand("SELECT * FROM GPURCH", structY.Con)
            Dim GPurChDr As OleDb.OleDbDataReader = GPurChCmd.ExecuteReader
            Try
            Do While GPurChDr.Read
                TrdType = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO = " & GPurChDr("TRADACC"), True)
                PtyType = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO = " & GPurChDr("PARTY"), True)
                DBQuery(structY.Con, "UPDATE GPURCH SET TRADETYPE=" & TrdType & ", PARTYTYPE=" & PtyType & " WHERE SRNO = " & GPurChDr("SRNO"), False, True, "")
            Loop

            Finally
                DisposeCmd(GPurChCmd, GPurChDr, Nothing)
            End Try
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Function


    Public Function UpDtClBal(Optional xAccNo As Integer = -1) As Double
        Dim xClBal As Double = 0

        Try
            Dim MstCmd As OleDb.OleDbCommand = Nothing
            Dim MstDr As OleDb.OleDbDataReader = Nothing

            If xAccNo > 0 Then
                DBQuery(structY.Con, "UPDATE BALANCE SET OPDC='', CLDC='' WHERE SRNO=" & xAccNo, False, True, "")

                MstCmd = New OleDb.OleDbCommand("SELECT * FROM BALANCE WHERE SRNO=" & xAccNo, structY.Con)
                MstDr = MstCmd.ExecuteReader

                If MstDr.HasRows Then
                    MstDr.Read()
                    xClBal = Math.Round((MstDr("OpBal") + MstDr("DbBal")) - MstDr("CrBal"), 2)
                    DBQuery(structY.Con, "UPDATE BALANCE SET ClBal = " & xClBal & " WHERE SRNO=" & xAccNo, True, True, "")
                End If

                DisposeCmd(MstCmd, MstDr, Nothing)
            Else
                DBQuery(structY.Con, "UPDATE BALANCE SET OPDC='', CLDC=''", False, True, "")
                DBQuery(structY.Con, "UPDATE BALANCE SET ClBal = ROUND(OpBal + DbBal - CrBal,2)", True, True, "")
            End If

            DBQuery(structY.Con, "UPDATE BALANCE SET OPDC = IIF(OPBAL> 0,'Db', IIF(OPBAL<0, 'Cr', '')), CLDC = IIF(CLBAL > 0, 'Db', IIF(CLBAL<0, 'Cr', ''))" & IIf(xAccNo > 0, " WHERE SRNO=" & xAccNo, ""), False, True, "")
        Catch
            DBQuery(structY.Con, "UPDATE BALANCE SET ClBal = OpBal + DbBal - CrBal" & IIf(xAccNo > 0, " WHERE SRNO = " & xAccNo, ""), True, True, "")
        End Try

        Return xClBal

    End Function

    Public Sub PostEntToBal(AccNo As Integer, DbType As Integer, AcType As Integer, Amt As Double)
        Dim AdAmt As Double = IIf(AcType = ADDITION, Amt, -Amt)

        If DbType = DEBIT Then
            DBQuery(structY.Con, "UPDATE BALANCE Set DbBal = ROUND(DbBal + " & Math.Round(AdAmt, 2) & ",2) WHERE SRNO = " & AccNo, True, True, "")
        Else
            DBQuery(structY.Con, "UPDATE BALANCE Set CrBal = ROUND(CrBal + " & Math.Round(AdAmt, 2) & ",2) WHERE SRNO = " & AccNo, True, True, "")
        End If

        UpDtClBal(AccNo)
    End Sub

    Public Sub LedgBackEff(xEntType As Integer, xLinkId As Integer)
        DBQuery(structY.Con, "DELETE FROM LEDGER WHERE EntType = " & xEntType & " And LINK = " & xLinkId, True, True, "")
    End Sub

    Public Sub PostToLedg(xDataArr As Object, xRemFlag As Boolean, xEntType As Integer)
        If xRemFlag Then LedgBackEff(xEntType, xDataArr(LLINK))

        Dim LedNxtId As Integer = GetNextId(structY.Con, "LEDGER", -1)
        Dim xDbPtyNm As String = Replace(GetValue(structC.Con, "Select NAME FROM PARTY WHERE SRNO = " & xDataArr(LDBACC), True), "'", "''")
        Dim xDbPtyTy As String = Replace(GetValue(structC.Con, "Select PTYPE FROM PARTY WHERE SRNO = " & xDataArr(LDBACC), True) & "", "'", "''")

        Dim xCrPtyNm As String = Replace(GetValue(structC.Con, "Select NAME FROM PARTY WHERE SRNO = " & xDataArr(LCRACC), True), "'", "''")
        Dim xCrPtyTy As String = Replace(GetValue(structC.Con, "Select PTYPE FROM PARTY WHERE SRNO = " & xDataArr(LCRACC), True) & "", "'", "''")
        Dim xRefNo As String = Replace(xDataArr(LREFNO) & "", "'", "''")
        Dim xRemark As String = Replace(xDataArr(LREMARK) & "", "'", "''")
        DBQuery(structY.Con, "INSERT INTO LEDGER ([SrNo],[Date],[ADate],[DbAcc],[Amount],[Refno],[CrAcc],[Remark],[Link],[EntType],[VNO],[DPARTYNM],[DPARTYTY],[CPARTYNM],[CPARTYTY]) VALUES (" & LedNxtId & ",'" & xDataArr(LDATE) & "','" & xDataArr(LADATE) & "'," & xDataArr(LDBACC) & "," & xDataArr(LAMNT) & "," & "'" & xRefNo & "'," & xDataArr(LCRACC) & ",'" & xRemark & "'," & xDataArr(LLINK) & "," & xEntType & ",''," & "'" & xDbPtyNm & "','" & xDbPtyTy & "','" & xCrPtyNm & "','" & xCrPtyTy & "')", True, False, "")
        DBQuery(structY.Con, "INSERT INTO LEDGER ([SrNo],[Date],[ADate],[DbAcc],[Amount],[Refno],[CrAcc],[Remark],[Link],[EntType],[VNO],[DPARTYNM],[DPARTYTY],[CPARTYNM],[CPARTYTY]) VALUES (" & LedNxtId + 1 & ",'" & xDataArr(LDATE) & "','" & xDataArr(LADATE) & "'," & xDataArr(LCRACC) & "," & -xDataArr(LAMNT) & "," & "'" & xRefNo & "'," & xDataArr(LDBACC) & ",'" & xRemark & "'," & xDataArr(LLINK) & "," & xEntType & ",''," & "'" & xCrPtyNm & "','" & xCrPtyTy & "','" & xDbPtyNm & "','" & xDbPtyTy & "')", True, False, "")
    End Sub

End Module
End Namespace
