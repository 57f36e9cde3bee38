Imports System.Data.OleDb
Imports mySWTOOL
Namespace ValriLio
Partial Module GSTStatement
    Friend Function GetAddLessTaxable(sDr As OleDbDataReader) As Double
        Dim Adlamt As Double = 0
        Try
            Adlamt = sDr.Item("AMTAFTDISC")
            Dim i As Integer = 0
            For i = 1 To 5
                ' Only charges with a positive tax rate count; a negative amount lowers the total.
                If sDr.Item("ALGRT" & i) > 0 And sDr.Item("AlAmt" & i) <> 0 Then Adlamt += sDr.Item("AlAmt" & i)
            Next
        Catch ex As Exception
            MsgBox(Err.Description)
            Throw
        End Try
        ' After an error, the exception is passed on to the caller instead of a partial sum.
        Return Adlamt
    End Function

End Module
End Namespace
