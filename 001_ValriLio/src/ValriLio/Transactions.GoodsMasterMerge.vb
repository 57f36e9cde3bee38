' Adjusts stock and account balance tables over the shared OleDb connection in structY.Con.
' UpDtGOODMast reads one subgoods row, picks the column for the kind of movement, writes the new
' total back and then calls UpdtSubGoodsBalVal. MergeAccount, once the user confirms, runs
' Updt_M_Acc for nine codes, then adds the source account's BALANCE figures to the target and
' zeroes the source.
Imports System.Data.OleDb
Namespace ValriLio
Partial Module Transactions

    Public Function UpDtGOODMast(ByVal GCode As Integer, ByVal Qty As Double, ByVal Flag As Integer, ByVal IOflag As Integer, Optional ByVal FldType As Object = Nothing) As Boolean

        Dim GCmd As OleDbCommand = Nothing, GDR As OleDbDataReader = Nothing
        Try
            GCmd = New OleDbCommand("SELECT * FROM subgoods WHERE SRNO = " & GCode, structY.Con)
            GDR = GCmd.ExecuteReader
            GDR.Read()
            ' Read comes before HasRows; when no row matches GCode nothing is written and the
            ' function still returns True.
            If GDR.HasRows Then

                Dim GType As String = ""
                Dim BalVal As Double = 0.0

                ' With FldType given, only 0 looks at IOflag; any value outside 0 to 5 leaves
                ' GType empty, so nothing is updated.
                If Not IsNothing(FldType) Then
                    Select Case FldType
                        Case 0 : If IOflag = G_IN Then GType = "OthPurch" Else GType = "OthSale"
                        Case 1 : GType = "Produce"
                        Case 2 : GType = "Consume"
                        Case 3 : GType = "OpBal"
                        Case 4 : GType = "Sret"
                        Case 5 : GType = "PRet"
                    End Select
                Else
                    If IOflag = G_IN Then GType = "Purchase" Else GType = "Sale"
                End If

                If GType.Trim <> "" Then
                    ' Example: a stored 10 with Qty 3 gives 13 when Flag is ADDITION, and 7 for
                    ' any other Flag.
                    BalVal = GDR(GType) + IIf(Flag = ADDITION, Qty, -Qty)
                    ' The invariant culture keeps a dot as the decimal separator inside the SQL
                    ' text.
                    DBQuery(structY.Con, "UPDATE subgoods SET " & GType & " = " & BalVal.ToString(Globalization.CultureInfo.InvariantCulture) & " WHERE SRNO = " & GCode, True, True, "")
                    UpdtSubGoodsBalVal(GCode)
                End If

            End If
        Catch ex As Exception
            ' Any error returns False, but writes that already ran stay in place.
            Return False
        Finally
            DisposeCmd(GCmd, GDR, Nothing)
        End Try

        Return True
    End Function

    Public Function MergeAccount(ByVal FAcc As Integer, ByVal TAcc As Integer) As Boolean
        ' If the user answers No, the function ends without a Return and yields False.
        If MsgBox("Do you wish to continue ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Updt_M_Acc(FAcc, TAcc, 1)
            Updt_M_Acc(FAcc, TAcc, 2)
            Updt_M_Acc(FAcc, TAcc, 3)
            Updt_M_Acc(FAcc, TAcc, 4)
            Updt_M_Acc(FAcc, TAcc, 5)
            Updt_M_Acc(FAcc, TAcc, 7)
            Updt_M_Acc(FAcc, TAcc, 8)
            Updt_M_Acc(FAcc, TAcc, 6)
            Updt_M_Acc(FAcc, TAcc, 9)

            structY.Cmd = New OleDbCommand("SELECT * FROM BALANCE WHERE SRNO = " & FAcc, structY.Con)
            Try
            structY.Dr = structY.Cmd.ExecuteReader
            structY.Dr.Read()
            If structY.Dr.HasRows Then
                ' The combined totals must be in place before the next statement recomputes ClBal
                ' from them.
                DBQuery(structY.Con, "UPDATE BALANCE SET OpBal = OpBal + " & structY.Dr("OpBal") & ",DbBal = DbBal + " & structY.Dr("DbBal") & ",CrBal = CrBal + " & structY.Dr("CrBal") & " WHERE SRNO = " & TAcc, True, True, "")
                DBQuery(structY.Con, "UPDATE BALANCE SET ClBal = OpBal + DbBal - CrBal WHERE SRNO = " & TAcc, True, True, "")
                ' The source row is zeroed only after its values have been read and added to the
                ' target.
                DBQuery(structY.Con, "UPDATE BALANCE SET OpBal = 0.0,DbBal = 0.0,CrBal = 0.0,ClBal = 0.0 WHERE SRNO = " & FAcc, True, True, "")
            End If
            Finally
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            End Try
            MsgBox("Account Has been Merged !", MsgBoxStyle.Information)
            Return True
        End If


    End Function

End Module
End Namespace
