' Repairs and recomputes stored data over the form's OleDb connections. UpDtPSubRect walks prodsub
' rows in SRNO order. It makes sure each GOODS value has a subgoods record and adds quantities
' into that record's Consume or Produce column. The three rectify routines pass fixed table lists
' for the structY, structM and structC connections to UpdtDBNullField, and they share the PrgBar
' progress form. Rct_Clearance first deletes IPAID rows whose link target is gone, then rebuilds
' the clearance totals and status on every PURCH and SALE row. All SQL is built by concatenation,
' and text values have their single quotes doubled.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class DataRectify
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The function returns True on every path, including after an error message, so callers cannot
    ''' tell success from failure by its result.
    ''' </summary>
    Public Function UpDtPSubRect()
        Dim CmdSub As OleDbCommand = Nothing
        Dim DrSub As OleDbDataReader = Nothing
        Try
            Dim AddConsume As Double = 0
            Dim ColName As String = ""
            ' The outer reader stays open on structY.Con while the inner lookups and updates run
            ' on the same connection.
            structY.Cmd = New OleDbCommand("SELECT * FROM prodsub ORDER BY SRNO", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            While (structY.Dr.Read())
                ' GOODS is concatenated unquoted and matched against subgoods SRNO, so it must
                ' hold a numeric key.
                CmdSub = New OleDbCommand("SELECT * FROM SUBGOODS WHERE SRNO = " & structY.Dr.Item("GOODS"), structY.Con)
                DrSub = CmdSub.ExecuteReader
                ' Read is called once, so only the first matching subgoods row is used.
                DrSub.Read()
                '************if subgoods record does not exists then create it ******************************
                If Not DrSub.HasRows Then
                    DBQuery(structY.Con, "INSERT INTO subgoods (SRNO,GNAME,GCODE,GTYPESTR) VALUES (" & _
                            structY.Dr.Item("GOODS") & ",'" & Replace(structY.Dr.Item("GNAME").ToString, "'", "''") & "','" & _
                            Replace(structY.Dr.Item("GCODE").ToString, "'", "''") & "','" & _
                            Replace(structY.Dr.Item("GTYPESTR").ToString, "'", "''") & "')", True, False, " SRNO = " & structY.Dr.Item("GOODS"))
                Else
                    '**********assign qty as addconsume or addproduce on prodsub Type************************
                    AddConsume = 0 : ColName = ""
                    ' Type 1 posts to Consume and Type 2 to Produce. Any other Type leaves ColName
                    ' empty, so no update follows.
                    Select Case structY.Dr.Item("Type")
                        Case 1
                            AddConsume = structY.Dr.Item("Qty")
                            ColName = "Consume"
                        Case 2
                            AddConsume = structY.Dr.Item("Qty")
                            ColName = "Produce"
                    End Select
                    '*********update addconsume or addproduce in subgoods table*****************************
                    If ColName.Trim <> "" Then
                        ' Totals build up across rows because each prodsub row re-reads subgoods.
                        ' For example, Consume 12 plus a Type 1 row with Qty 5 gives 17, and the
                        ' next row for the same goods then starts from 17.
                        AddConsume = DrSub.Item(ColName) + AddConsume
                        DBQuery(structY.Con, "UPDATE subgoods SET " & ColName & " = " & AddConsume & " WHERE SRNO = " & DrSub.Item("SRNO"), True, True, "")
                    End If
                End If
                ' The inner command and reader are released before the next prodsub row opens new
                ' ones.
                DisposeCmd(CmdSub, DrSub, Nothing)
            End While
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            DisposeCmd(CmdSub, DrSub, Nothing)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
        Return True
    End Function

    Public Sub DatabaseRectify()
        Try

            ' These 36 year-database tables are each passed in turn to UpdtDBNullField on
            ' structY.Con.
            Dim ArrTable() As String = {"BALANCE", "BBOOK", "CBOOK", "GOODDET", "IPAID", "JOUR", "JOURM", "LEDGER", _
                                    "LOCKSETUP", "NOTE", "ORDER", "PARA", "PRET", "PRODSUB", "PURCH", "SALE", "SRET", "SUBGOODS", "TDSDET", "UFORMS", "XLSIMP", _
                                    "GDELCHAL", "GFMMAST", "GFMDET", "GCPDET", "GJOBWORK", "GSALE", "GPURCH", "GSUBGOODS", "GGOODDET", "GADVANCE", "GADVNDET", _
                                     "GEXPENDITURE", "GSETUP", "GOrdForm", "GOrdGoods"}
            Dim i As Integer = 0

            Try
                ' Maximum equals the table count and Step is 1, so one ShowProgress per table
                ' fills the bar exactly.
                PrgBar.ProgressBar1.Maximum = ArrTable.Length
                PrgBar.ProgressBar1.Step = 1
                PrgBar.ShowPrgsForm("")
                '------------------------------------------
                For i = 0 To ArrTable.Length - 1
                    UpdtDBNullField(structY.Con, ArrTable(i), "")
                    PrgBar.ShowProgress()
                Next
                ' An error inside the loop goes to the empty inner Catch. The remaining tables and
                ' this Close are then skipped, and the outer message box is not shown.
                PrgBar.Close()
            Catch

            End Try

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' This routine applies the same per-table pass over 10 master tables on structM.Con.
    ''' </summary>
    Public Sub MastDatabaseRectify()
        Try

            Dim ArrTable() As String = {"ACCFORMAT", "ACCOUNT", "COMPANY", "HELPLIST", "IMPFORMAT", _
                                                "LOGIN", "PARTY", "PRINTER", "SCHDEF", "SOFTSETUP"}
            Dim i As Integer = 0
            Try
                PrgBar.ProgressBar1.Maximum = ArrTable.Length
                PrgBar.ProgressBar1.Step = 1
                PrgBar.ShowPrgsForm("")
                For i = 0 To ArrTable.Length - 1
                    UpdtDBNullField(structM.Con, ArrTable(i), "")
                    PrgBar.ShowProgress()
                Next
                PrgBar.Close()
            Catch

            End Try
            ' The inner Catch absorbs loop errors, so this success message appears even if a table
            ' failed part way.
            MsgBox("Master Data Rectified successfully ...", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' This routine covers 9 company tables on structC.Con and shows no completion message.
    ''' </summary>
    Public Sub CompDatabaseRectify()
        Try

            Dim ArrTable() As String = {"ACCOUNT", "COMPANY", "GOODS", "PARTY", _
                                        "SCHDEF", "YEAR", "GGOODS", "GADDLS", "GGROUP"}
            Dim i As Integer = 0
            Try
                PrgBar.ProgressBar1.Maximum = ArrTable.Length
                PrgBar.ProgressBar1.Step = 1
                PrgBar.ShowPrgsForm("")

                For i = 0 To ArrTable.Length - 1
                    UpdtDBNullField(structC.Con, ArrTable(i), "")
                    PrgBar.ShowProgress()
                Next
                PrgBar.Close()
            Catch

            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub


    Private Sub Rct_Clearance()
        ' An error is shown and the open reader closed; a failure in one step skips every later step.
        Dim Cmd As OleDbCommand = Nothing, Dr As OleDbDataReader = Nothing
        Try
            Dim ClrAmt As Double = 0, Interest As Double = 0, DumAmt As Double = 0, IrwAmt As Double = 0

            Dim LastSrno As Integer = -1 'declare & initialize last srno for which sub balance calculated
            '******find all those record in ipaid whoes balink srno does not exists in bbook-cbook
            Cmd = New OleDbCommand("SELECT * FROM IPAID WHERE GFLAG<>'Y' AND [BLINK] > 0 ORDER BY SLINK", structY.Con)
            Dr = Cmd.ExecuteReader
            While Dr.Read
                ' BOpt 1 checks BBOOK and any other value checks CBOOK. If no SRNO equals BLINK,
                ' the count is 0 and the IPAID row is deleted.
                If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM " & IIf(Dr.Item("BOpt") = 1, "BBOOK", "CBOOK") & _
                                  " WHERE SRNO = " & Dr.Item("BLINK"), True)) = 0 Then
                    DBQuery(structY.Con, "DELETE FROM IPAID WHERE SRNO = " & Dr.Item("SRNO"), True, True, "")
                End If
            End While
            DisposeCmd(Cmd, Dr, Nothing)

            '*********************update status & amount on purch Head record ****************************************
            Cmd = New OleDbCommand("SELECT * FROM PURCH", structY.Con)
            Dr = Cmd.ExecuteReader
            While Dr.Read
                ' IPAID rows with FLAG=1 belong to PURCH. TYPE 1, 2 and 3 split the summed amounts
                ' into CLRAMT, INTEREST and DUMMAMT.
                ClrAmt = Val(GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM IPAID WHERE GFLAG<>'Y' AND FLAG=1 AND TYPE=1 AND SLINK=" & Dr.Item("SRNO"), True))
                Interest = Val(GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM IPAID WHERE GFLAG<>'Y' AND FLAG=1 AND TYPE=2 AND SLINK=" & Dr.Item("SRNO"), True))
                DumAmt = Val(GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM IPAID WHERE GFLAG<>'Y' AND FLAG=1 AND TYPE=3 AND SLINK=" & Dr.Item("SRNO"), True))
                ' Worked example: ClrAmt 600, Interest 20, DumAmt 0 and DISCOUNT 30 give 650.
                ' Against an Amount of 1000 this sets PARTCLR and "P". Against 650 it sets
                ' FULLYCLR and "F". A total of 0 sets NOCLR with an empty STATUSSTR.
                IrwAmt = ClrAmt + Interest + DumAmt + Dr.Item("DISCOUNT")
                DBQuery(structY.Con, "UPDATE PURCH SET [STATUS] = " & IIf(IrwAmt >= Dr.Item("Amount"), PurcSale.FULLYCLR, IIf(IrwAmt > 0, PurcSale.PARTCLR, PurcSale.NOCLR)) & _
                                ",[STATUSSTR]='" & IIf(IrwAmt >= Dr.Item("AMOUNT"), "F", IIf(IrwAmt > 0, "P", "")) & _
                                "',CLRAMT = " & ClrAmt & ",INTEREST = " & Interest & ",DUMMAMT = " & DumAmt & _
                                " WHERE [SRNO] = " & Dr.Item("SRNO"), False, True, "")
            End While
            DisposeCmd(Cmd, Dr, Nothing)
            '*********************update status & amount on sale Head record****************************************
            Cmd = New OleDbCommand("SELECT * FROM SALE", structY.Con)
            Dr = Cmd.ExecuteReader
            While Dr.Read
                ClrAmt = Val(GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM IPAID WHERE GFLAG<>'Y' AND FLAG=2 AND TYPE=1 AND SLINK=" & Dr.Item("SRNO"), True))
                Interest = Val(GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM IPAID WHERE GFLAG<>'Y' AND FLAG=2 AND TYPE=2 AND SLINK=" & Dr.Item("SRNO"), True))
                DumAmt = Val(GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM IPAID WHERE GFLAG<>'Y' AND FLAG=2 AND TYPE=3 AND SLINK=" & Dr.Item("SRNO"), True))
                IrwAmt = ClrAmt + Interest + DumAmt + Dr.Item("DISCOUNT")
                DBQuery(structY.Con, "UPDATE SALE SET [STATUS] = " & IIf(IrwAmt >= Dr.Item("Amount"), PurcSale.FULLYCLR, IIf(IrwAmt > 0, PurcSale.PARTCLR, PurcSale.NOCLR)) & _
                                ",[STATUSSTR]='" & IIf(IrwAmt >= Dr.Item("AMOUNT"), "F", IIf(IrwAmt > 0, "P", "")) & _
                                "',CLRAMT = " & ClrAmt & ",INTEREST = " & Interest & ",DUMMAMT = " & DumAmt & _
                                " WHERE [SRNO] = " & Dr.Item("SRNO"), False, True, "")
            End While
            DisposeCmd(Cmd, Dr, Nothing)
            '*****************************************************************************
        Catch ex As Exception
            ' A failure in any step leaves the rows already updated in place, and the Cmd and Dr
            ' of the failing step are released here.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            DisposeCmd(Cmd, Dr, Nothing)
        End Try
    End Sub

End Class
End Namespace
