' Handles the form's keyboard shortcuts and a stepwise Back action, and brings the calling form
' back to the front when this form closes. HandleKeyDown sends Escape, F6 or Alt+F4 to
' HandleBackNavigation and sends other function keys to their actions. HandleBackNavigation either
' steps back one panel, from ToolbarPanel to FooterPanel to ContentPanel, or calls Close. Close
' raises FormClosing, and HandleFormClosing then uses ClosingState to pick the form to restore.
Namespace Reports
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class bind to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents CopyJsonFileButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ClearTokenFileButton As Button
    Friend WithEvents QuickUploadButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ImsJsonPanel As Panel
    Friend WithEvents ImsSelectedRadio As RadioButton
    Friend WithEvents ImsAllRadio As RadioButton
    Friend WithEvents ImsEcomLabel As Label
    Friend WithEvents ImsEcomAltLabel As Label
    Friend WithEvents ImsB2bCnLabel As Label
    Friend WithEvents ImsB2bALabel As Label
    Friend WithEvents ImsB2bDnaLabel As Label
    Friend WithEvents ImsB2bDnLabel As Label
    Friend WithEvents ImsB2bLabel As Label
    Friend WithEvents ImsB2bCnaLabel As Label
    Friend WithEvents ImsEcomACheck As CheckBox
    Friend WithEvents ImsEcomCheck As CheckBox
    Friend WithEvents ImsCnaCheck As CheckBox
    Friend WithEvents ImsDnaCheck As CheckBox
    Friend WithEvents ImsB2baCheck As CheckBox
    Friend WithEvents ImsJsonButton As myGTOOL.Tools.MyButton
    Friend WithEvents ImsCnCheck As CheckBox
    Friend WithEvents ImsDnCheck As CheckBox
    Friend WithEvents ImsB2bCheck As CheckBox
    Friend WithEvents ImsAllCheck As CheckBox
    Friend WithEvents NoteLabel As Label
    Friend WithEvents UploadGstReturnButton As myGTOOL.Tools.MyButton

    Private Sub HandleBackNavigation(sender As Object, e As EventArgs)
        ' These panels are checked first, so if any of the four is showing, Back closes the form
        ' whatever FooterPanel or ExportMode hold.
        If ContentPanel.Visible Or SidebarPanel.Visible Or LogPanel.Visible Or Panel01.Visible Then
            Close()
        ElseIf FooterPanel.Visible Then
            ' With FooterPanel showing, ExportMode decides the result. Modes 0, 2 and 51 to 53
            ' close at once, and 54 and 55 close after a possible reload. Any other mode, such as
            ' 1, steps back to ContentPanel instead.
            If ExportMode = 51 Or ExportMode = 52 Or ExportMode = 53 Then
                Close()
            ElseIf ExportMode = 2 Then
                Close()
            ElseIf ExportMode = 54 Or ExportMode = 55 Then
                ' The entry given by ActionCode is reloaded on SourceForm only when ActionCount is
                ' above zero.
                If ActionCount > 0 Then App.Forms2.MainForm.SourceForm.ReloadEntry(ActionCode, True)
                Close()
            ElseIf ExportMode = 0 Then
                Close()
            Else
                FooterPanel.Visible = False
                ContentPanel.Visible = True
                ContentPanel.BringToFront()
                ApplyButton.Focus()
            End If
        ElseIf ToolbarPanel.Visible Then
            ' Back from ToolbarPanel never closes the form; it only returns to FooterPanel.
            ToolbarPanel.Visible = False
            FooterPanel.Visible = True
            FooterPanel.BringToFront()
            ResetButton.Focus()
        End If
    End Sub

    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Each branch shows, enables and raises one caller form, except HomeForm, which is only
        ' enabled. A ClosingState with no branch, or -1 when CallerId is not 1000, restores
        ' nothing.
        If App.Forms.DataHelpers.CallerId = 1000 And ClosingState = -1 Then
            App.Forms2.MainForm.HomeForm.Enabled = True
            App.Forms2.MainForm.HomeForm.BringToFront()
        ElseIf ClosingState = 1005 Then
            App.Forms2.MainForm.SourceForm.Visible = True
            App.Forms2.MainForm.SourceForm.Enabled = True
            App.Forms2.MainForm.SourceForm.BringToFront()
        ElseIf ClosingState = 1001 Then
            App.Forms2.MainForm.LedgerForm.Visible = True
            App.Forms2.MainForm.LedgerForm.Enabled = True
            App.Forms2.MainForm.LedgerForm.BringToFront()
        ElseIf ClosingState = 1002 Then
            App.Forms2.MainForm.EntryForm.Visible = True
            App.Forms2.MainForm.EntryForm.Enabled = True
            App.Forms2.MainForm.EntryForm.BringToFront()
        ElseIf ClosingState = 1003 Then
            App.Forms2.MainForm.SetupForm.Visible = True
            App.Forms2.MainForm.SetupForm.Enabled = True
            App.Forms2.MainForm.SetupForm.BringToFront()
        ElseIf ClosingState = 1006 Then
            App.Forms2.MainForm.ReturnForm.Visible = True
            App.Forms2.MainForm.ReturnForm.Enabled = True
            App.Forms2.MainForm.ReturnForm.BringToFront()
        End If
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' And binds tighter than Or, so this reads as (Alt and F4) or Escape or F6. A plain F4
        ' without Alt fails this test and reaches the F4 branch below.
        If e.Alt And e.KeyCode = Keys.F4 Or e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F6 Then
            e.Handled = True
            HandleBackNavigation(sender, e)
        ElseIf e.KeyCode = Keys.F2 Then
            OpenContainingFolder(sender, e)
        ElseIf e.KeyCode = Keys.F7 Then
            LaunchExternalTool(sender, e)
        ElseIf e.KeyCode = Keys.F4 Then
            OpenFileOrLoadText(sender, e)
        ElseIf e.KeyCode = Keys.F5 Then
            SaveCopyAs(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            OpenReportFromList(sender, e)
        End If
    End Sub
End Class
End Namespace
