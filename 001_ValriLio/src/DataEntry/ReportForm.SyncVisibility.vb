' Shows one control only while either of two others is checked, and unchecks it when hidden.
Namespace DataEntry
Partial Class ReportForm
    Inherits System.Windows.Forms.Form

    Private Sub SyncVisibility(ByVal sender As Object, ByVal e As System.EventArgs)
        ah().Visible = (m().Checked Or N().Checked)
        ' Unchecking on hide keeps a control the user cannot see from staying checked.
        If Not ah().Visible Then ah().Checked = False
    End Sub

End Class
End Namespace
