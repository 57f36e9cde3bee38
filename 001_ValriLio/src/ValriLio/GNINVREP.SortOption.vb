' Shows the group-wise checkbox only while OptCustNm or OptSupp is checked.
Namespace ValriLio
Partial Public Class GNINVREP
    Inherits System.Windows.Forms.Form

    Private Sub OptDateCust_CheckedChanged(sender As Object, e As EventArgs) _
    Handles OptDateCust.CheckedChanged, OptDateSup.CheckedChanged, OptCustNm.CheckedChanged, OptSupp.CheckedChanged
        ChkGroupWise.Visible = OptCustNm.Checked Or OptSupp.Checked
        ' Clearing it on hide keeps an invisible checkbox from staying checked.
        If ChkGroupWise.Visible = False Then ChkGroupWise.Checked = False
    End Sub
End Class
End Namespace
