Imports System.Data.OleDb

' The tool names the import modules call (MDBTool). The database helpers take this
' project's own OleDb connections: the OleDb replacement is compiled into each part, so another
' part's helpers cannot take them.
Namespace Global.myGTOOL

    Public Module MDBTool
        ''' <summary>
        ''' One database: its connection and the command and reader last used on it.
        ''' </summary>
        Public Structure MyDatabase
            Dim Con As OleDbConnection
            Dim Cmd As OleDbCommand
            Dim Dr As OleDbDataReader

            ''' <summary>
            ''' A failed open leaves Con unopened; callers check Con.State.
            ''' </summary>
            Public Sub OpenConnection(ByVal ConStr As String)
                Try
                    Con = New OleDbConnection(ConStr)
                    Con.Open()
                Catch
                End Try
            End Sub

            Public Sub CloseConnection(ByRef Struct As MyDatabase)
                DisposeCmd(Cmd, Dr, Con)
                Struct.Con = Nothing
            End Sub
        End Structure

        ''' <summary>
        ''' Runs a non-query command; False when it fails, with a message only when ErrMsgFlag is set.
        ''' </summary>
        Public Function DBQuery(ByRef con As OleDbConnection, ByVal cmdstr As String, Optional ByVal ErrMsgFlag As Boolean = True) As Boolean
            Dim cmd As OleDbCommand = Nothing
            Try
                cmd = New OleDbCommand(cmdstr, con)
                cmd.ExecuteNonQuery()
                DBQuery = True
            Catch
                If ErrMsgFlag Then MsgBox("ERR/TOOL/013" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
                DBQuery = False
            End Try
            DisposeCmd(cmd, Nothing)
        End Function

        ''' <summary>
        ''' The first column of the first row. No row or a NULL gives 0 for a number column and ""
        ''' for any other.
        ''' </summary>
        Public Function GetValue(ByRef con As OleDbConnection, ByVal cmdstr As String, Optional ByVal ErrMsgFlag As Boolean = True) As Object
            Dim RetVal As Object = ""
            Dim cmd As OleDbCommand = Nothing, dr As OleDbDataReader = Nothing
            Try
                cmd = New OleDbCommand(cmdstr, con)
                dr = cmd.ExecuteReader
                Dim xType As Type = dr.GetFieldType(0)
                If xType Is GetType(Double) Or xType Is GetType(Integer) Or xType Is GetType(Long) Or xType Is GetType(Decimal) Or xType Is GetType(Single) Or xType Is GetType(Short) Then RetVal = 0
                If dr.Read() Then
                    If Not IsDBNull(dr(0)) Then RetVal = dr(0)
                End If
            Catch
                If ErrMsgFlag Then MsgBox("ERR/TOOL/014" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
            End Try
            DisposeCmd(cmd, dr)
            Return RetVal
        End Function

        ''' <summary>
        ''' One more than the highest value of KeyField in the table, 1 for an empty table.
        ''' </summary>
        Public Function GetNextId(ByRef con As OleDbConnection, ByVal Tablenm As String, Optional ByVal KeyField As String = "TABID") As Integer
            Return Val(GetValue(con, "SELECT MAX(" & KeyField & ") FROM " & Tablenm, True).ToString) + 1
        End Function

        ''' <summary>
        ''' Sets every NULL field of the table to its type's empty value: '' for text, False for
        ''' yes/no and 0 otherwise. CondStr only narrows the read of the field types.
        ''' </summary>
        Public Sub UpdtDBNullField(ByRef xCon As OleDbConnection, ByVal Tbname As String, Optional ByVal CondStr As String = "")
            Dim Cmd As OleDbCommand = Nothing, Red As OleDbDataReader = Nothing
            Dim Flds As New List(Of String())
            Try
                Cmd = New OleDbCommand("SELECT * FROM [" & Tbname & "]" & IIf(CondStr <> "", " WHERE " & CondStr, ""), xCon)
                Red = Cmd.ExecuteReader
                For FldNo As Integer = 0 To Red.FieldCount - 1
                    Select Case Red.GetFieldType(FldNo).ToString
                        Case "System.String" : Flds.Add({Red.GetName(FldNo), "''"})
                        Case "System.Boolean" : Flds.Add({Red.GetName(FldNo), "False"})
                        Case "System.DateTime"
                        Case Else : Flds.Add({Red.GetName(FldNo), "0"})
                    End Select
                Next
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
            DisposeCmd(Cmd, Red)
            For Each Fld As String() In Flds
                DBQuery(xCon, "UPDATE [" & Tbname & "] SET [" & Fld(0) & "] = " & Fld(1) & " WHERE ISNULL([" & Fld(0) & "])", False)
            Next
        End Sub

        ''' <summary>
        ''' Disposes the command, closes the reader and, when it is passed, the connection.
        ''' </summary>
        Public Sub DisposeCmd(ByRef cmd As OleDbCommand, ByRef dr As OleDbDataReader, Optional ByRef con As OleDbConnection = Nothing)
            Try
                If Not IsNothing(dr) Then dr.Close()
                If Not IsNothing(cmd) Then cmd.Dispose()
                If Not IsNothing(con) Then
                    con.Close()
                    con.Dispose()
                End If
            Catch
            End Try
            cmd = Nothing : dr = Nothing : con = Nothing
        End Sub
    End Module
End Namespace
