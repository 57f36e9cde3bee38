Namespace DataEntry
Partial Module ReportBuilder
#Region "数据波动扩展-时间排序"
    Private Function SumAmountColumns(ByVal o As OleDb.OleDbDataReader) As Double
        SumAmountColumns = 0
        Try
            SumAmountColumns = CDbl(o(Localization.StringTable.GetStringSlot2501()))
            Dim f As Integer = 0
            For f = 1 To 5
                ' Columns are named prefix plus 1 to 5; And reads both columns, so each must
                ' exist.
                If o(Localization.StringTable.GetStringSlot2491() & CStr(f)) > 0 And o(Localization.StringTable.GetAmountColumnPrefix() & CStr(f)) <> 0 Then
                    SumAmountColumns = SumAmountColumns + o(Localization.StringTable.GetAmountColumnPrefix() & CStr(f))
                End If
            Next
        Catch
            ' After an error, the error is passed on to the caller, whose row Catch shows it.
            Throw
        End Try
    End Function

#End Region

End Module
End Namespace
