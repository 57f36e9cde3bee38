' Routes function keys to this form's save, cancel and back actions, and restores the
' Commercial_Report screen of the main form whenever this form closes. Only the first matching key
' branch runs, and each key acts only while its button allows it.
Imports System.Data.SqlClient
Imports mySWTOOL
Imports myGTOOL

Namespace App
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents designationLabel As System.Windows.Forms.Label
    Friend WithEvents companyNameLabel As System.Windows.Forms.Label
    Friend WithEvents lblPDpinCode As System.Windows.Forms.Label
    Friend WithEvents cityLabel As System.Windows.Forms.Label
    Friend WithEvents areaLabel As System.Windows.Forms.Label
    Friend WithEvents address2Label As System.Windows.Forms.Label
    Friend WithEvents address1Label As System.Windows.Forms.Label
    Friend WithEvents emailLabel As System.Windows.Forms.Label
    Friend WithEvents backButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents eaTypeLabel As Label
    Friend WithEvents gstCloseDateLabel As Label

    ''' <summary>
    ''' Branch order matters: F10 saves only while btnCloseLeadFile is visible and enabled, and
    ''' otherwise falls through with Escape to the back action. F3 or F8 does nothing while its
    ''' button is disabled or hidden.
    ''' </summary>
    Private Sub HandleFunctionKeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 And BtnRRSave.Enabled Then
            OnAddNewClick(sender, e)
        ElseIf e.KeyCode = Keys.F8 And BtnCancel.Enabled And BtnCancel.Visible Then
            BtnCancel.PerformClick()
        ElseIf e.KeyCode = Keys.F10 And btnCloseLeadFile.Visible And btnCloseLeadFile.Enabled Then
            SaveRecords(sender, e)
        ElseIf e.KeyCode = Keys.F10 Or e.KeyCode = Keys.Escape Then
            e.Handled = True
            OnBackClick(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close of this form, whichever key or button ends the entry.
    ''' </summary>
    Private Sub RestoreSearchOnClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Forms2.MainForm.Commercial_Report.lblLedgerName.Visible = True
        Forms2.MainForm.Commercial_Report.ComboBox1.ShowDropDown()
        Forms2.MainForm.Commercial_Report.Label1.Select()
    End Sub

End Class
End Namespace
