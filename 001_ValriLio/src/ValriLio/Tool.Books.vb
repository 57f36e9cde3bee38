Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' GetValue and DBQuery for the SQL written for the books forms, which passes its values as ?
''' parameters, in order.
''' </summary>
Partial Module Tool

    Public Function GetValueP(ByRef con As OleDbConnection, ByVal cmdstr As String, ByVal ParamArray xValues() As Object) As Object
        Dim Retval As String = ""
        Try
            Dim cmd As New OleDbCommand(cmdstr, con)
            For Each xVal In xValues : cmd.Parameters.AddWithValue("?", xVal) : Next
            Dim reader As OleDbDataReader = cmd.ExecuteReader
            reader.Read()
            Dim xType As String = reader.GetFieldType(0).ToString
            If xType = "System.Double" Or xType = "System.Int32" Then Retval = "0"
            If reader.HasRows Then
                If xType = "System.Double" Then Retval = Val(reader(0).ToString) Else Retval = reader(0).ToString
            End If
            DisposeCmd(cmd, reader, Nothing)
        Catch
        End Try
        Return Retval
    End Function

    Public Function DBQueryP(ByRef con As OleDbConnection, ByVal cmdstr As String, ByVal ParamArray xValues() As Object) As Boolean
        Try
            Dim cmd As New OleDbCommand(cmdstr, con)
            For Each xVal In xValues : cmd.Parameters.AddWithValue("?", xVal) : Next
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            Return True
        Catch
            MsgBox("ERR/TOOL/013" & vbCrLf & Err.Description & vbCrLf & con.DataSource, MsgBoxStyle.Critical, Err.Source)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The lines of a text printout held in xArr (its empty first slot left out) added to
    ''' filestr, each counted in xCrow.
    ''' </summary>
    Public Sub PrintArray(ByVal xArr As Object, ByRef xCrow As Object)
        If IsNothing(xArr) Then Exit Sub
        For Each xLine In xArr
            If IsNothing(xLine) Then Continue For
            filestr &= xLine.ToString & vbCrLf
            xCrow += 1
        Next
    End Sub

    ''' <summary>
    ''' The company's address on one line: building and road, area, city - PIN.
    ''' </summary>
    Public Function RetCompanyAddress() As String
        Dim xParts As New List(Of String)
        For Each xPart In {CompArr(CADD1), CompArr(CADD2), CompArr(CCITY) & IIf(CompArr(CPIN) & "" <> "", " - " & CompArr(CPIN), "")}
            If (xPart & "").Trim <> "" Then xParts.Add((xPart & "").Trim)
        Next
        Return String.Join(", ", xParts)
    End Function

End Module
End Namespace
