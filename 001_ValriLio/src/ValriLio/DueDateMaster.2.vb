Namespace ValriLio
Partial Public Class DueDateMaster
    Inherits System.Windows.Forms.Form

    Private Sub DueDateMaster_FormClosing(sender As Object, e As FormClosingEventArgs)
        If FrmFlag = TRANSACTION Then
            MDISAcc.ToolStrip2.Visible = True
            MDISAcc.ToolStripOnline.ShowDropDown()
            MDISAcc.GSTDUEDATEToolStripMenuItem.Select()
        Else
            If MDISAcc.Visible Then
            Else
                Login.Show() 'if login screen is not display on form close that time it will pop up...24 july 2017
            End If
        End If
    End Sub

    Private Sub DueDateMaster_KeyDown(sender As Object, e As KeyEventArgs)
        ' Escape and Alt+F4 are both routed through the close button.
        If (e.Alt And e.KeyCode = Keys.F4) Or e.KeyCode = Keys.Escape Then
            e.Handled = True
            BtnClose_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            BtnSave_Click(sender, e)
        End If
    End Sub

    Private Sub DueDateMaster_Load(sender As Object, e As EventArgs)
        ' AssId and CYear are always reset to the current company and year, so values a caller
        ' sets before showing the form are replaced.
        SetFrmLocation(Me, -1, -1, -1, True) : AssId = CompanyID : CYear = CurrYear
        If IsNothing(CompArr) Then SetCompArr(AssId)
        txtPartyName.Text = CompArr(CNAME) : txtPartyGSTIN.Text = CompArr(CGSTNO) : TxtPartyState.Text = CompArr(CSTATE)
        AssTypeFlag = CompArr(CCTYPEID)
        ' A composite registration ("Y") selects index 9 and any other value selects 1, replacing
        ' the type read from CompArr. In the TRANSACTION path the flag comes from CompArr.
        ' Otherwise it comes from the row selected in the Company grid, and with no selected row
        ' the CCTYPEID value stays.
        If FrmFlag = TRANSACTION Then AssTypeFlag = IIf(CompArr(CREGCOMPOSITE) = "Y", 9, 1) Else If Not IsNothing(Company.DgCmpList.CurrentRow) Then AssTypeFlag = IIf(GetValue(structCQ.Con, "SELECT GTYPE FROM COMPANY WHERE SRNO=" & Company.DgCmpList.CurrentRow.Cells("DGSRNO").Value, True) = "Y", 9, 1)
        ' The type is fixed before ShowRecord runs, and the panel is then disabled so it cannot be
        ' changed.
        cmbAssType.SelectedIndex = AssTypeFlag : ShowRecord() : pnlAssType.Enabled = False : cmbAssType.Focus()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSaveComposite.Click
        ' Saving always closes the form afterwards, whether started by F10 or the button.
        SaveRecord() : BtnClose_Click(sender, e)
    End Sub

End Class
End Namespace
