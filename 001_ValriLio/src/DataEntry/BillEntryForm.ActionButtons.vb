' Handlers for the form's action buttons: one opens a report form with this form passed in, one
' copies ar().Checked into one column of every row of t(), and two hand off to recalculating or
' reloading the amounts.
Imports App.Forms
Imports Localization
Namespace DataEntry
Partial Public Class BillEntryForm
    Inherits System.Windows.Forms.Form

    Private Sub OpenSelectedDialog(ByVal ba As Object, ByVal bb As EventArgs)
        Dim mF As Integer = CInt(ReportHelpers.Slot31)
        Dim frm As Form = Me
        ReportHelpers.ShowReportForm(mF, frm, True, False, False)
    End Sub
    Private Sub CheckAllRows(ByVal ba As Object, ByVal bb As EventArgs)
        ' Runs zero times when t() has no rows, and otherwise overwrites whatever value each row
        ' held in that column.
        For P1 As Integer = 0 To t().RowCount - 1
            t().Item(StringTable.StringAt6430(), P1).Value = ar().Checked
        Next
    End Sub
    Private Sub PerformCommitAction(ByVal ba As Object, ByVal bb As EventArgs)
        RecalculateAmounts()
    End Sub
    Private Sub PerformResetAction(ByVal ba As Object, ByVal bb As EventArgs)
        LoadAmountFields()
    End Sub

End Class
End Namespace
