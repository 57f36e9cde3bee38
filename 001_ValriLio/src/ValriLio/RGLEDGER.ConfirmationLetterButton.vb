' Clicking the confirmation letter button passes PRN_CONFIRMATIONLETTER and this form to
' ViewReport.
Imports ValriLio.plbs

Namespace ValriLio
Partial Public Class RGLEDGER
	Inherits System.Windows.Forms.Form

	Private Sub btnConfirmationLetter_Click(sender As Object, e As EventArgs) Handles btnConfirmationLetter.Click
		Try
			ViewReport(PRN_CONFIRMATIONLETTER, Me, False, False, False)
		Catch
			' Any failure is shown as a critical message box rather than escaping the click
			' handler.
			MsgBox(Err.Description, MsgBoxStyle.Critical)
		End Try
	End Sub
End Class
End Namespace
