' Refills the login form's tab-id and user-name lists from the LOGIN table when this form closes,
' then returns to the login form.
Namespace ValriLio
Partial Public Class FrmNEWUSER
    Inherits System.Windows.Forms.Form

    Private Sub FrmNEWUSER_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        FillList(structM.Con, "select Tabid from LOGIN", Login.cboTabId, False) : FillList(structM.Con, "select USRname from LOGIN", Login.cboUsrNm, False)
        ' Show comes before Focus because a hidden control cannot take focus.
        Company.Close() : Login.Show() : Login.cboUsrNm.Focus()
    End Sub

End Class
End Namespace
