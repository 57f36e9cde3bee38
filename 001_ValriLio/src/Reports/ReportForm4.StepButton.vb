' Sends a click on the step button to one report or export action, chosen by the form's current
' step value.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports myGTOOL.fz
Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    Private Sub HandleStepButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Cases are tested from top to bottom and the first equal value wins, so a CurrentStep
        ' that matches none of them makes the click do nothing.
        Select Case CurrentStep
            Case ChoiceFour
                CreateReport()
            Case ChoiceFive
                ExportToExcel()
            Case ChoiceOne
                RefreshReport()
            Case ChoiceTwo
                ExportReports()
            Case ChoiceThree
                GenerateReport()
            Case ChoiceSix
                ExportToExcel3()
            Case ChoiceSeven
                ExportToExcel2()
        End Select
    End Sub
End Class
End Namespace
