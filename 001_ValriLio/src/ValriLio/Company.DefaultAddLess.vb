' Creates default additional-charge records and the ledger accounts they post to, and reuses any
' that already exist by name. InsertDefAddLess checks GADDLS first and calls InsertDefAddLessAc
' only when the charge is missing. The account SRNO that call returns becomes the charge's PARTY
' value. Account rows go to Tool.structC.Con and year-balance rows to Tool.structY.Con.
Option Strict Off
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Math

Namespace ValriLio
Partial Public Class Company
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the SRNO of the PARTY row named xAcName, creating it with Expense as debit side and
    ''' Income as credit side when absent. With ChkYearFlag set, it also ensures a matching BALANCE
    ''' row in the year database.
    ''' </summary>
    Overloads Function InsertDefAddLessAc(xAcName As String, xAcType As Integer, xAcTypeStr As String, Optional ChkYearFlag As Boolean = False) As Integer
        ' Doubling single quotes keeps a name like O'Neil from ending the SQL literal in the
        ' concatenated statements below.
        Dim sqlAcName As String = Replace(xAcName, "'", "''")
        Dim sqlAcTypeStr As String = Replace(xAcTypeStr, "'", "''")
        Dim cAid As Integer = Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME='" & sqlAcName & "'", True)

        If ChkYearFlag = True Then
            If cAid > 0 Then
                Dim yAid As Integer = Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM BALANCE WHERE SRNO=" & cAid, True)

                ' An account that exists in the company database but has no BALANCE row with the
                ' same SRNO gets one here.
                If yAid = 0 Then
                    Dim DbLid As Integer = Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Expense'", True)
                    Dim CrLid As Integer = Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Income'", True)
                    ' The row is inserted with only its key and then filled by the UPDATE, so
                    ' these two statements must run in this order.
                    Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO) VALUES (" & cAid & ")", True, True, "")
                    Tool.DBQuery(Tool.structY.Con, "UPDATE [Balance] SET [TYPE] = " & xAcType & ",[PARTYNM] = '" & sqlAcName & "',[PARTYPTY] = '" & sqlAcTypeStr & "',[DBNAME] = 'Expense', [CRNAME] = 'Income',[DBID] = " & DbLid & ", [CRID] = " & CrLid & " WHERE SRNO=" & cAid, True, True, "")
                End If
            End If
        End If

        If cAid = 0 Then
            cAid = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)

            Dim DbLid As Integer = Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Expense'", True)
            Dim CrLid As Integer = Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Income'", True)
            Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & cAid & ",'" & sqlAcName & "'," & xAcType & ",'" & sqlAcTypeStr & "'," & DbLid & "," & CrLid & ",'Expense','Income')", True, True, "")

            If ChkYearFlag = True Then

                ' A newly created account gets its year-balance row in the same call, keyed by the
                ' same SRNO as its PARTY row.
                Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO) VALUES (" & cAid & ")", True, True, "")
                Tool.DBQuery(Tool.structY.Con, "UPDATE [Balance] SET [TYPE] = " & xAcType & ",[PARTYNM] = '" & sqlAcName & "',[PARTYPTY] = '" & sqlAcTypeStr & "',[DBNAME] = 'Expense', [CRNAME] = 'Income',[DBID] = " & DbLid & ", [CRID] = " & CrLid & " WHERE SRNO=" & cAid, True, True, "")

            End If
        End If

        Return cAid

    End Function

    ''' <summary>
    ''' Adds a default additional charge (GADDLS) with its ledger account when none of that name
    ''' exists yet; returns the charge's SRNO.
    ''' </summary>
    Function InsertDefAddLess(xParticular As String, xGApli As String, xAcName As String, xAcType As Integer, xAcTypeStr As String, Optional ChkYearFlag As Boolean = False) As Integer
        Dim xId As Integer = 0
        Dim Cmd As New OleDb.OleDbCommand("SELECT SRNO FROM GADDLS WHERE PARTICULAR = ?", Tool.structC.Con)
        Cmd.Parameters.AddWithValue("@PARTICULAR", xParticular)
        Dim Dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        ' Appending an empty string lets Val turn a DBNull SRNO into 0, which is then treated as
        ' not found.
        If Dr.Read Then xId = Val(Dr("SRNO") & "")
        Tool.DisposeCmd(Cmd, Dr, Nothing)
        ' An existing charge returns early without touching its account.
        If xId > 0 Then Return xId

        Dim xAcId As Integer = InsertDefAddLessAc(xAcName, xAcType, xAcTypeStr, ChkYearFlag)
        xId = Tool.GetNextId(Tool.structC.Con, "GADDLS", -1)
        Cmd = New OleDb.OleDbCommand("INSERT INTO GADDLS (SRNO,PARTICULAR,PARTYNM,PARTYTY,GAPLI,GSTRT,PARTY,ACODE,AGSTYPE,GUQC) VALUES (?,?,?,?,?,0,?,'','S','')", Tool.structC.Con)
        ' OleDb binds parameters by position, so they must be added in the same order as the
        ' question marks.
        Cmd.Parameters.AddWithValue("@SRNO", xId)
        Cmd.Parameters.AddWithValue("@PARTICULAR", xParticular)
        Cmd.Parameters.AddWithValue("@PARTYNM", xAcName)
        Cmd.Parameters.AddWithValue("@PARTYTY", xAcTypeStr)
        Cmd.Parameters.AddWithValue("@GAPLI", xGApli)
        Cmd.Parameters.AddWithValue("@PARTY", xAcId)
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
        Return xId
    End Function

End Class
End Namespace
