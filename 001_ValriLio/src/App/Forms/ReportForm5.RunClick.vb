' A run click converts a stored slot value to Integer and passes it to
' ReportHelpers.ShowReportForm, showing any failure in a message box.
Namespace App.Forms
Partial Public Class ReportForm5
    Inherits System.Windows.Forms.Form

    Private Sub HandleRunClick(ByVal ak As Object, ByVal al As EventArgs)
        Try
            ' A non-numeric or out-of-range slot value makes CInt throw, which lands in the Catch
            ' below.
            Dim an As Integer = CInt(ReportHelpers.Slot59)
            ReportHelpers.ShowReportForm(an, Me, False, False, False)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
End Namespace
