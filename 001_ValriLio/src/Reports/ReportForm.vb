' Lets the user pick one of several radio-button modes and, through OK or F10, run a matching
' sequence of balance, import and export routines before the dialog closes. OnOkClick turns the
' checked radio button into an option number, and RunSelectedReport dispatches on it, showing a
' status label and progress indicator while the work runs and a message afterwards. Every close,
' whether from Cancel, Escape, Alt+F4 or a finished run, passes through OnFormClosingRestore,
' which makes the main form's ledger menu visible and, unless DataHelpers.SkipVoucherFocus is set,
' reopens the voucher dropdown and selects the voucher combo.
Imports App
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm
    Inherits Form

    Private Sub OnCancelClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub OnOkClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim vTotCloseOpt As Integer

        ' The numbers do not follow the radio names: FifthModeRadio gives 3, ThirdModeRadio gives
        ' 4, SixthModeRadio gives 5, and 6 means no radio button is checked.
        vTotCloseOpt = 6
        If FirstModeRadio.Checked = True Then
            vTotCloseOpt = 1
        ElseIf SecondModeRadio.Checked = True Then
            vTotCloseOpt = 2
        ElseIf FifthModeRadio.Checked = True Then
            vTotCloseOpt = 3
        ElseIf ThirdModeRadio.Checked = True Then
            vTotCloseOpt = 4
        ElseIf SixthModeRadio.Checked = True Then
            vTotCloseOpt = 5
        ElseIf SeventhModeRadio.Checked = True Then
            vTotCloseOpt = 7
        Else
            ' Option 6 has no Case of its own in RunSelectedReport, so it reaches Case Else, the
            ' broadest sequence.
            vTotCloseOpt = 6
        End If

        RunSelectedReport(vTotCloseOpt)
        ' Closing through the cancel path after the run means the FormClosing restore of the main
        ' form also runs after a report.
        OnCancelClick(eventSender, eventArgs)

    End Sub

    Private Sub OnFormClosingRestore(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Forms2.MainForm.MnuLedgLst.Visible = True

        If DataHelpers.SkipVoucherFocus = False Then
            Forms2.MainForm.txtVNo.ShowDropDown()
            Forms2.MainForm.cboVoucherNo.Select()
        End If
    End Sub

    Private Sub OnKeyDownShortcuts(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F10 acts like OK, so the selected mode runs and the form then closes.
        If e.KeyCode = Keys.F10 Then
            Me.OnOkClick(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
            ' The key is marked handled before closing, so Escape or Alt+F4 is not processed any
            ' further.
            e.Handled = True
            Me.OnCancelClick(sender, e)
        End If
    End Sub

    Private Sub ReturnToMainForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden while ArrangeChildForm positions it and the title is copied to the
        ' main form's cboField3, and is shown again only after both steps.
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        Forms2.MainForm.cboField3.Text = Me.TitleLabel.Text
        Me.Show()
        FirstModeRadio.Focus()
    End Sub

    Private Sub OnKeyDownLog(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Passes the sender and the pressed key code to DataHelpers.Passkey and does nothing else.
        DataHelpers.Passkey(sender, e.KeyCode)
    End Sub

    Public Function RunSelectedReport(pOption As Integer) As Object

        ' A zero or negative option runs nothing and shows no message, but the function still
        ' returns True.
        If pOption > 0 Then

            StatusLabel.Visible = True
            ProgressIndicator.Visible = True

            Select Case pOption
                ' Options 1 and 2 share one path and differ only in the value passed to the form's
                ' own RunImport.
                Case 1, 2
                    BalanceTools.RunImport(False)
                    Me.RunImport(pOption)
                    ImportRecords()
                    BalanceTools.GetTotal(-1)
                Case 3
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14169(), False, True, StringTable.GetDefaultText())
                    ' Unlike Case Else, option 3 imports balances only when chkLOpBal or
                    ' chkLClosBal is checked.
                    If chkLOpBal.Checked Or chkLClosBal.Checked Then
                        BalanceTools.RunImport(False)
                        Me.RunImport(pOption)
                    End If
                    Dim position As Integer
                    ' The same position variable is handed to each checked export routine in turn.
                    position = 0
                    If bankCheckBox.Checked Then BuildReport(position)
                    If cashCheckBox.Checked Then ImportRecords(position)
                    If chkLJour.Checked Then ImportRecordsAlternate(position)
                    If chkLPurc.Checked Then ExportMainReport(position, -1)
                    If chkLSale.Checked Then ExportMainReport(position, 0)
                    If chkLCNote.Checked Then ExportAlternateReport(position, -1)
                    If chkLDNote.Checked Then ExportAlternateReport(position, 0)
                    ' ExportDetailReport runs once when either chkLCNote or chkLDNote is checked,
                    ' even when both are.
                    If chkLCNote.Checked Or chkLDNote.Checked Then ExportDetailReport(position)
                    If chkLInvClrnce.Checked Then CalculateRunningTotals()
                    If chkLTDS.Checked Then ApplyRecordChanges()
                    ' The True/False flag groups chkLPurc with chkLCNote on one side and chkLSale
                    ' with chkLDNote on the other.
                    If chkLPurc.Checked Or chkLCNote.Checked Then Export(position, True)
                    If chkLSale.Checked Or chkLDNote.Checked Then Export(position, False)
                    If chkLExpend.Checked Then RunExport(position)
                    If advanceCheckBox.Checked Then FillMissingValues()
                    If chkLInvClrnce.Checked Then ProcessRecords()
                    ImportRecords()
                    BalanceTools.GetTotal(-1)
                ' Option 4 runs RunAllReports and then RunBatchUpdate.
                Case 4
                    RunAllReports()
                    RunBatchUpdate()
                Case 5
                    ' Option 5 runs the setup scripts before the ResourceString14169 statement,
                    ' while Case Else runs that statement first and the scripts last.
                    RunSetupScripts()
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14169(), False, True, StringTable.GetDefaultText())
                Case 7
                    Dim CalcCloBal As Integer
                    CalcCloBal = 0
                    ' Option 7 passes 0 to ProcessBalances and then runs ProcessRecords.
                    ProcessBalances(CalcCloBal)
                    ProcessRecords()
                ' Option 6 and any other positive number not listed run the option-3 sequence with
                ' unconditional balance import, followed by the option-4 routines and
                ' RunSetupScripts.
                Case Else
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14169(), False, True, StringTable.GetDefaultText())
                    BalanceTools.RunImport(False)
                    Me.RunImport(pOption)
                    Dim position As Integer = 0
                    If bankCheckBox.Checked Then BuildReport(position)
                    If cashCheckBox.Checked Then ImportRecords(position)
                    If chkLJour.Checked Then ImportRecordsAlternate(position)
                    If chkLPurc.Checked Then ExportMainReport(position, -1)
                    If chkLSale.Checked Then ExportMainReport(position, 0)
                    If chkLCNote.Checked Then ExportAlternateReport(position, -1)
                    If chkLDNote.Checked Then ExportAlternateReport(position, 0)
                    If chkLCNote.Checked Or chkLDNote.Checked Then ExportDetailReport(position)
                    If chkLInvClrnce.Checked Then CalculateRunningTotals()
                    If chkLTDS.Checked Then ApplyRecordChanges()
                    If chkLPurc.Checked Or chkLCNote.Checked Then Export(position, True)
                    If chkLSale.Checked Or chkLDNote.Checked Then Export(position, False)
                    If chkLExpend.Checked Then RunExport(position)
                    If advanceCheckBox.Checked Then FillMissingValues()
                    If chkLInvClrnce.Checked Then ProcessRecords()
                    ImportRecords()
                    BalanceTools.GetTotal(-1)
                    RunAllReports()
                    RunBatchUpdate()
                    RunSetupScripts()

            End Select

            ' The indicators are hidden and the completion message is shown only when the Select
            ' block completes.
            StatusLabel.Visible = False
            ProgressIndicator.Visible = False
            MsgBox(StringTable.ResourceString14170(), MsgBoxStyle.Information)

        End If

        ' The result is always True, whatever the option.
        Return True
    End Function

End Class
End Namespace
