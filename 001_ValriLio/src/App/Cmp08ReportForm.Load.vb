' Runs the report form's lifecycle. On load it reads party details and the period from the
' settings store, loading the record first if the store is missing, then picks the period entry
' and loads the form. Escape or Alt+F4 leaves through ReopenMainWindow, while F10 saves first
' through HandleShown.
Imports System.Windows.Forms.Keys
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class Cmp08ReportForm
    Inherits System.Windows.Forms.Form

    Private Sub HandleFormClosing(Sender As System.Object, Cancel As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Journal-type forms return to the main window's reports drop-down. Other forms show the
        ' start window only when the main window is hidden.
        If FirstIndex = DataHelpers.JournalType Then
            Forms2.MainForm.MainWindow.AppMenu.Visible = True : Forms2.MainForm.MainWindow.ReportsMenuItem.ShowDropDown() : Forms2.MainForm.MainWindow.MenuFocusControl.Select()
        Else

            If Forms2.MainForm.MainWindow.Visible = True Then
            Else
                Forms2.MainForm.StartWindow.Show()
            End If
        End If

    End Sub
    Private Sub HandleKeyDown(Sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' And binds tighter than Or, so this matches Alt+F4, or Escape on its own.
        If e.Alt And (e.KeyCode = F4) Or e.KeyCode = Keys.Escape Then
            e.Handled = True
            ReopenMainWindow(Sender, e)
        ElseIf e.KeyCode = F10 Then
            HandleShown(Sender, e)
        End If
    End Sub

    Private Sub HandleLoad(Sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        AssessmentIndex = DataHelpers.SelectedAssessment : QuarterIndex = DataHelpers.RunCounter
        ' The store must exist before the party fields below are read from it.
        If IsNothing(DataHelpers.SettingsStore) Then DataHelpers.LoadRecord(AssessmentIndex)
        TxtPartyName.Text = DataHelpers.SettingsStore(DataHelpers.PartyNameKey) : TxtPartyGstin.Text = DataHelpers.SettingsStore(DataHelpers.GstinKey) : TxtPartyState.Text = DataHelpers.SettingsStore(DataHelpers.StateKey)
        SelectedPeriodIndex = DataHelpers.SettingsStore(DataHelpers.PeriodKey)
        ' Period 9 is chosen when the voucher type equals this string: for journals it comes from
        ' settings, otherwise from a lookup keyed by the grid's current row. Any other value gives
        ' 1. With no current row, the stored period stays.
        If FirstIndex = DataHelpers.JournalType Then SelectedPeriodIndex = IIf(DataHelpers.SettingsStore(DataHelpers.VoucherTypeKey) = StringTable.GetString1018(), 9, 1) Else _
        If Not IsNothing(Forms2.MainForm.ReportListWindow.ReportGrid.CurrentRow) Then SelectedPeriodIndex = IIf(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString9277() & Forms2.MainForm.ReportListWindow.ReportGrid.CurrentRow.Cells(StringTable.GetString9278()).Value, True) = StringTable.GetString1018(), 9, 1)
        CmbPeriod.SelectedIndex = SelectedPeriodIndex

        LoadRecord()
        TxtTanNo.Enabled = False : CmbPeriod.Focus()
    End Sub

    ''' <summary>
    ''' Saving runs before the window switch, so the record is stored before control leaves the
    ''' form.
    ''' </summary>
    Private Sub HandleShown(sender As Object, e As System.EventArgs)
        SaveRecord()
        ReopenMainWindow(sender, e)
    End Sub
End Class
End Namespace
