' Repairs stored data in two passes: one rounds the ledger balance rows to two decimals and
' rebuilds their closing balance, and the other copies each party's group name and id onto invoice
' and paid-invoice rows. Both passes read rows through a reader on structY.Con while DBQuery sends
' updates over that same connection. Party details come from structC.Con. Errors on a single row
' are swallowed, so one bad row does not stop a pass. A radio-button handler shows or hides the
' ledger options panel.
Imports System.Data.OleDb
Imports ValriLio.TOOL

Namespace ValriLio
Partial Public Class DataRectify
    Inherits System.Windows.Forms.Form

    Private Sub Rct_BalRoundoff()
        Try
            Dim CmdGN As OleDbCommand = Nothing
            LblOpt.Text = "Update Ledger Balances"
            LblOpt.Refresh()
            Me.ProgressBar1.Value = 0
            Me.ProgressBar1.Step = 1
            ' The bar's maximum is the row count taken before the pass starts. It only advances
            ' for rows whose updates succeed, so failures leave it short of the maximum.
            ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(*) FROM BALANCE", False))
            CmdGN = New OleDbCommand("SELECT * FROM BALANCE ORDER BY SRNO", structY.Con)
            Dim DrGN As OleDbDataReader = Nothing

            DrGN = CmdGN.ExecuteReader
            While DrGN.Read
                Try
                    DBQuery(structY.Con, "UPDATE BALANCE SET OpBal = " & Math.Round(DrGN("OpBal"), 2) & ",DbBal = " & Math.Round(DrGN("DbBal"), 2) & ",CrBal = " & Math.Round(DrGN("CrBal"), 2) & ",ClBal = " & Math.Round(DrGN("ClBal"), 2) & " WHERE SRNO = " & DrGN("SRNO"), True, True, "")
                    ' The closing balance is rebuilt from the reader's unrounded values, not from
                    ' the ones just written. For example, OpBal 10.004, DbBal 5.004 and CrBal 2
                    ' give 13.008, which rounds to 13.01 rather than 10+5-2=13.
                    DBQuery(structY.Con, "UPDATE BALANCE SET ClBal = " & Math.Round((DrGN("OpBal") + DrGN("DbBal")) - DrGN("CrBal"), 2) & " WHERE SRNO=" & DrGN("SRNO"), True, True, "")
                    ProgressBar1.Value += 1
                    lblcount.Text = ProgressBar1.Value & "/" & ProgressBar1.Maximum
                    Me.ProgressBar1.Update()
                    lblcount.Update()
                Catch
                End Try
            End While
            DisposeCmd(CmdGN, DrGN, Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' For each GNINVOICE row, looks up the supplier's and customer's PARTY group, writes it onto
    ''' the invoice, and then runs the payment clearing for that invoice. The same group copy is
    ''' then repeated for GINVPAID.
    ''' </summary>
    Sub Rct_AgencyUpdateInvClr()
        Dim _SGNM As String, _CGNM As String, _SGRouID As Integer, _CGrouID As Integer
        Try
            Dim CmdGN As OleDbCommand = Nothing

            CmdGN = New OleDbCommand("SELECT * FROM GNINVOICE", structY.Con)
            Dim DrGN As OleDbDataReader = CmdGN.ExecuteReader

            While DrGN.Read
                Try
                    _SGNM = GetValue(structC.Con, "SELECT PGROUP FROM PARTY WHERE SRNO=" & DrGN("SUPID"), True)
                    _CGNM = GetValue(structC.Con, "SELECT PGROUP FROM PARTY WHERE SRNO=" & DrGN("CUSTID"), True)
                    ' CInt fails on a value that cannot be converted, which sends the row to the
                    ' empty Catch and skips its update.
                    _SGRouID = CInt(GetValue(structC.Con, "SELECT PGROUPID FROM PARTY WHERE SRNO=" & DrGN("SUPID"), True))
                    _CGrouID = CInt(GetValue(structC.Con, "SELECT PGROUPID FROM PARTY WHERE SRNO=" & DrGN("CUSTID"), True))

                    ' Doubling single quotes keeps a group name containing an apostrophe from
                    ' ending the SQL string literal early.
                    DBQuery(structY.Con, "UPDATE GNINVOICE SET SUPGNM = '" & Replace(_SGNM, "'", "''") & "',CUSTGNM  = '" & Replace(_CGNM, "'", "''") & "',SGROUPID = " & _SGRouID & ",CGROUPID = " & _CGrouID & " WHERE SRNO = " & DrGN("SRNO"), False, True, "")
                    'Running for Proper SupGNm CustGNm
                Catch
                End Try
                ' This call sits outside the inner Try, so it runs even when the update fails. If
                ' it throws, the outer Catch shows the message and the rest of the invoice loop is
                ' not run.
                Rct_AgencyPayClrRecord(DrGN("SRNO"))
            End While
            DrGN.Close()
            CmdGN.Dispose()
        Catch
            MsgBox(Err.Description)
        End Try

        Try
            ' This pass uses the shared structY.Cmd and structY.Dr rather than local objects, and
            ' both are released on success and on failure.
            structY.Cmd = New OleDbCommand("SELECT * FROM GINVPAID", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            ' A row that fails is skipped, and the pass goes on with the rows after it.
            While structY.Dr.Read
                Try
                _SGNM = GetValue(structC.Con, "SELECT PGROUP FROM PARTY WHERE SRNO=" & structY.Dr("SUPID"), True)
                _CGNM = GetValue(structC.Con, "SELECT PGROUP FROM PARTY WHERE SRNO=" & structY.Dr("CUSTID"), True)
                _SGRouID = CInt(GetValue(structC.Con, "SELECT PGROUPID FROM PARTY WHERE SRNO=" & structY.Dr("SUPID"), True))
                _CGrouID = CInt(GetValue(structC.Con, "SELECT PGROUPID FROM PARTY WHERE SRNO=" & structY.Dr("CUSTID"), True))

                DBQuery(structY.Con, "UPDATE GINVPAID SET SUPGNM = '" & Replace(_SGNM, "'", "''") & "',CUSTGNM  = '" & Replace(_CGNM, "'", "''") & "',SGROUPID = " & _SGRouID & ",CGROUPID = " & _CGrouID & " WHERE SRNO = " & structY.Dr("SRNO"), False, True, "")
                Catch
                End Try
            End While
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch
            MsgBox(Err.Description)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
    End Sub

    Private Sub rdLedger_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RdAll.CheckedChanged, rdLedger.CheckedChanged
        ' The panel stays visible while either the ledger option or the all option is checked.
        PnlLedgOpt.Visible = rdLedger.Checked Or RdAll.Checked
    End Sub
End Class
End Namespace
