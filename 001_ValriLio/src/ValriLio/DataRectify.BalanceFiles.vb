' Reconciles every row of the BALANCE table against account and party records, walking BALANCE in
' SRNO order while a progress bar and counter track progress. For each row, the debit and credit
' account names are looked up on structC's connection, with structM as a fallback, and blank
' stored names are filled in. The matching PARTY row is then realigned so its groups match each
' account's side. The PARTY row is read back: depending on Flag, its data is copied into BALANCE
' or the row's totals are reset, and its GST, city, mobile and registration fields are pushed into
' GSALE and GPURCH; a BALANCE row with no PARTY row is deleted. structY's reader stays open across
' the whole loop, while structC's command and reader are rebuilt and disposed for each row.
Imports MySWTool
Imports System.Data.OleDb
Imports MyGTool

Namespace ValriLio
Partial Public Class DataRectify
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Flag selects the mode: 1 or 2 copies party names, ids, GST and registration fields into
    ''' BALANCE, and any other value zeroes the row's debit and credit totals instead. The result is
    ''' always True, because failures inside the guarded blocks are swallowed rather than reported.
    ''' </summary>
    Function UpDtClrBalFiles(Flag As Integer) As Object
        Dim A1 As String, A2 As String
        Dim INTABLE As Boolean = True
        LblOpt.Text = "Ledger Account - Balances"
        LblOpt.Refresh()

        ProgressBar1.Value = 0
        ProgressBar1.Step = 1
        ' Maximum comes from a separate COUNT query, so it can differ from the number of rows the
        ' reader later returns.
        ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(*) FROM BALANCE"))
        structY.Cmd = New OleDbCommand("SELECT * FROM BALANCE ORDER BY SRNO", structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader
        Do While structY.Dr.Read()

            ' Setting Value above Maximum throws, for example if the table grew after the count.
            ' The empty Catch lets processing continue with a counter that has stopped advancing.
            Try
                ProgressBar1.Value += 1
                lblcount.Text = ProgressBar1.Value & "/" & ProgressBar1.Maximum
                ProgressBar1.Update()
                lblcount.Update()
            Catch
            End Try
            ' Names are read first from structC's ACCOUNT table; a blank result falls back to
            ' structM below.
            A1 = GetValue(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & structY.Dr("DBID"))
            A2 = GetValue(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & structY.Dr("CRID"))

            Try
                If A1.Trim = "" Then
                    A1 = GetValue(structM.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & structY.Dr("DBID"))
                End If
                ' Only fills a blank stored name and never overwrites an existing one, and only
                ' when a name was actually found.
                If structY.Dr("DBNAME").ToString.Trim = "" And A1.Trim <> "" Then
                    DBQuery(structY.Con, "UPDATE Balance SET DBNAME = '" & Replace(A1, "'", "''") & "' WHERE SRNO = " & structY.Dr("SRNO"))
                End If

                If A2.Trim = "" Then
                    A2 = GetValue(structM.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & structY.Dr("CRID"))
                End If
                If structY.Dr("CRNAME").ToString.Trim = "" And A2.Trim <> "" Then
                    DBQuery(structY.Con, "UPDATE Balance SET CRNAME = '" & Replace(A2, "'", "''") & "' WHERE SRNO = " & structY.Dr("SRNO"))
                End If
            Catch

            End Try

            ' If the credit account's side is DEBIT, the party's groups and sides are swapped:
            ' DBGROUP/DBSIDE take the credit account and CRGROUP/CRSIDE take the debit one.
            ' Otherwise DBGROUP is updated only when A1 differs case-insensitively from DBNAME as
            ' it was read before the fill above, so a name that was just filled in still counts as
            ' a difference.
            Try
                If GetValue(structC.Con, "SELECT SIDE FROM ACCOUNT WHERE SRNO = " & structY.Dr("CRID")) = DEBIT Then
                    DBQuery(structC.Con, "UPDATE PARTY SET DBGROUP = '" & Replace(A2, "'", "''") & "',DBSIDE=" & structY.Dr("CRID") & ",CRGROUP = '" & Replace(A1, "'", "''") & "',CRSIDE=" & structY.Dr("DBID") & " WHERE SRNO = " & structY.Dr("SRNO"))
                ElseIf A1.Trim.ToLower <> structY.Dr("DBNAME").ToString.Trim.ToLower Then
                    DBQuery(structC.Con, "UPDATE PARTY SET DBGROUP = '" & Replace(A1, "'", "''") & "' WHERE SRNO = " & structY.Dr("SRNO"))
                End If
            Catch
            End Try

            ' Mirror check on the debit account. A CREDIT side writes the same swap, so when both
            ' accounts sit on opposite sides the identical swap is simply written twice.
            Try
                If GetValue(structC.Con, "SELECT SIDE FROM ACCOUNT WHERE SRNO = " & structY.Dr("DBID")) = CREDIT Then
                    DBQuery(structC.Con, "UPDATE PARTY SET DBGROUP = '" & Replace(A2, "'", "''") & "',DBSIDE=" & structY.Dr("CRID") & ",CRGROUP = '" & Replace(A1, "'", "''") & "',CRSIDE=" & structY.Dr("DBID") & " WHERE SRNO = " & structY.Dr("SRNO"))
                ElseIf A2.Trim.ToLower <> structY.Dr("CRNAME").ToString.Trim.ToLower Then
                    DBQuery(structC.Con, "UPDATE PARTY SET CRGROUP = '" & Replace(A2, "'", "''") & "' WHERE SRNO = " & structY.Dr("SRNO"))
                End If
            Catch
            End Try

            ' PARTY is read after the updates above, so BALANCE receives the realigned groups and
            ' sides.
            structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & structY.Dr("SRNO"), structC.Con)
            structC.Dr = structC.Cmd.ExecuteReader
            structC.Dr.Read()

            If structC.Dr.HasRows Then
                ' Example: with Flag = 0 and OpBal = 500, the row ends with DbBal = 0, CrBal = 0
                ' and ClBal = 500.
                If Flag <> 1 And Flag <> 2 Then
                    DBQuery(structY.Con, "UPDATE BALANCE SET DbBal = 0,CrBal = 0, ClBal = OpBal WHERE SRNO = " & structY.Dr("SRNO"), True)
                Else
                    DBQuery(structY.Con, "UPDATE Balance SET DBNAME = '" & Replace(structC.Dr("DBGROUP").ToString(), "'", "''") & "', CRNAME = '" & Replace(structC.Dr("CRGROUP").ToString(), "'", "''") & "',DBID = " & structC.Dr("DBSIDE") & ", CRID = " & structC.Dr("CRSIDE") & " WHERE SRNO = " & structY.Dr("SRNO"), True)
                    ' structC.Dr's SRNO equals the BALANCE SRNO here, because the PARTY query
                    ' filtered on it.
                    DBQuery(structY.Con, "UPDATE Balance SET GSTNO = '" & Replace(structC.Dr("GSTNO").ToString(), "'", "''") & "' WHERE SRNO = " & structC.Dr("SRNO"))
                    DBQuery(structY.Con, "UPDATE Balance SET GREGTYPE='" & Replace(structC.Dr("GREGTYPE").ToString(), "'", "''") & "',GREGID = " & structC.Dr("GREGID") & " WHERE SRNO = " & structC.Dr("SRNO"))
                    DBQuery(structY.Con, "UPDATE Balance SET viewcs = '" & Replace(structC.Dr("viewcs").ToString(), "'", "''") & "' WHERE SRNO = " & structC.Dr("SRNO"))
                    ' Guarded separately so that an error on this column does not skip the rest of
                    ' the row.
                    Try
                        DBQuery(structY.Con, "UPDATE Balance SET  UDYMREGNO='" & Replace(structC.Dr("UDYMREGNO").ToString(), "'", "''") & "' WHERE SRNO = " & structC.Dr("SRNO"))
                    Catch
                    End Try
                End If
                ' Sale and purchase documents for this party receive its current GST number and
                ' city. The nested Try blocks let the registration update still run if the mobile
                ' update fails.
                Try
                    DBQuery(structY.Con, "UPDATE GSALE SET PGSTNo = '" & Replace(structC.Dr("GSTNo").ToString(), "'", "''") & "',PARTYCT = '" & Replace(structC.Dr("CITY").ToString(), "'", "''") & "' WHERE PARTY = " & structC.Dr("SRNO"))
                    DBQuery(structY.Con, "UPDATE GPURCH SET PGSTNo = '" & Replace(structC.Dr("GSTNo").ToString(), "'", "''") & "',PARTYCT = '" & Replace(structC.Dr("CITY").ToString(), "'", "''") & "' WHERE PARTY = " & structC.Dr("SRNO"))

                    Try
                        DBQuery(structY.Con, "UPDATE GSALE SET PMOBILE = '" & Replace(structC.Dr("PAGER").ToString().Trim(), "'", "''") & "' WHERE PARTY = " & structC.Dr("SRNO"))
                        DBQuery(structY.Con, "UPDATE GPURCH SET PMOBILE = '" & Replace(structC.Dr("PAGER").ToString().Trim(), "'", "''") & "' WHERE PARTY = " & structC.Dr("SRNO"))
                    Catch
                    End Try

                    Try
                        DBQuery(structY.Con, "UPDATE GSALE SET  UDYMREGNO='" & Replace(structC.Dr("UDYMREGNO").ToString(), "'", "''") & "' WHERE PARTY = " & structC.Dr("SRNO"))
                        DBQuery(structY.Con, "UPDATE GPURCH SET  UDYMREGNO='" & Replace(structC.Dr("UDYMREGNO").ToString(), "'", "''") & "' WHERE PARTY = " & structC.Dr("SRNO"))
                    Catch
                    End Try

                Catch
                End Try

                ' When either flag is set, the PARTY fields D4, D5, D1 and D2 are copied into
                ' ASRNO, GSRNO, ESRNO and VSRNO respectively.
                If IsGARROLINAccountant Or IsGARROLINFlag Then
                    DBQuery(structY.Con, "UPDATE Balance SET ASRNO = '" & Replace(structC.Dr("D4").ToString(), "'", "''") & "',GSRNO  = '" & Replace(structC.Dr("D5").ToString(), "'", "''") & "' WHERE SRNO = " & structY.Dr("SRNO"))
                    DBQuery(structY.Con, "UPDATE Balance SET ESRNO = '" & Replace(structC.Dr("D1").ToString(), "'", "''") & "',VSRNO  = '" & Replace(structC.Dr("D2").ToString(), "'", "''") & "' WHERE SRNO = " & structY.Dr("SRNO"))
                End If
            Else
                ' A BALANCE row with no matching PARTY row is removed.
                DBQuery(structY.Con, "DELETE FROM BALANCE WHERE SRNO = " & structY.Dr("SRNO"), True)
            End If
            ' Releases this row's command and reader before the next iteration builds new ones on
            ' structC's connection.
            DisposeCmd(structC.Cmd, structC.Dr)
        Loop
        ' The outer reader is closed only after every BALANCE row has been processed.
        DisposeCmd(structY.Cmd, structY.Dr)
        Return True
    End Function

End Class
End Namespace
