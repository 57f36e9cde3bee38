' Two handlers set isOutgoing and then act: one opens another report form through ReportHelpers,
' and the other swaps the ledger account list for the grid panel and rebuilds the report.
Namespace App.Forms
    Partial Public Class ReportForm7
        Inherits Form

        Private isOutgoing As Boolean

        Private Sub RunSelectedAction(sender As Object, e As EventArgs)
            isOutgoing = False
            ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot15), Me, False, False, False)
        End Sub

        Private Sub SwapPanels(sender As Object, e As EventArgs)
            isOutgoing = True
            DirectCast(Me.GetLedgerAccountList(), Control).Visible = False
            Me.GetGridPanel().Visible = True
            ' Called last, so the report is built after the flag is set and the panels are
            ' swapped.
            Me.BuildReport()
        End Sub
    End Class
End Namespace
