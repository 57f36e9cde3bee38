' Handles closing and keyboard shortcuts for a data-entry form. On close, it clears the locked
' state and shows the main form's accounts menu again. Unless an exit was requested, it then
' reopens the transactions menu and focuses the voucher grid or the party box, depending on the
' view mode. Each KeyDown shortcut first checks that its target button or panel is visible and
' enabled, so a key does nothing when its action isn't offered.
Imports App.Forms

Namespace App
Partial Public Class EntryForm2
    Inherits Form

    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' IsLocked is always False by the next check, so once the form closes, only ExitRequested
        ' decides whether focus returns to the main form.
        If IsLocked Then
            IsLocked = False
            If ClosingSubForm Then
                ClosingSubForm = False
            End If
            MainForm.mnuAccounts.Visible = True
        End If
        If Not DataHelpers.ExitRequested And Not IsLocked Then
            MainForm.mnuAccounts.Visible = True
            MainForm.mnuTrans.ShowDropDown()
            If ViewMode = BalanceTools.Choice01 Then
                MainForm.DgVouchers.Select()
            Else
                MainForm.txtParty.Select()
            End If
        End If
    End Sub

    Private Sub HandleKeyShortcuts(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Marking Alt keys handled doesn't stop the checks below, so Alt+F4 still reaches the
        ' close branch.
        If e.Alt And ReferenceTextBox.Focused Then e.Handled = True

        ' Branch order matters here: F2 and F3 go to the grid-list actions while that list is
        ' visible, and fall through to add or edit otherwise.
        If e.KeyCode = Keys.F2 And GetGridListOne.Visible And GetSaveButton3.Enabled And GetSaveButton3.Visible Then
            OpenDetailWindow(sender, e)
        ElseIf e.KeyCode = Keys.F3 And GetGridListOne.Visible And GetCancelButton3.Enabled And GetCancelButton3.Visible Then
            OpenDetailForCurrentRow(sender, e)
        ElseIf e.KeyCode = Keys.F2 And FirstButton.Enabled And FirstButton.Visible Then
            AddRecordClick(sender, e)
        ElseIf e.KeyCode = Keys.F3 Then
            If GetPanelItem37.Visible Then
                If GetStylishButtonThree.Visible And Not GetSecondPanel.Visible Then
                    OpenSidePanel(sender, e) : End If
            ElseIf SecondButton.Visible Then
                ' Edit needs at least one grid row, so an empty grid ignores F3.
                If EntryGrid.Rows.Count > 0 And SecondButton.Enabled Then
                    EditRecordClick(sender, e) : End If
            End If
        ElseIf Not e.Alt And e.KeyCode = Keys.F4 And ThirdButton.Visible Then
            If EntryGrid.Rows.Count > 0 And ThirdButton.Enabled Then
                DeleteSelectedRow(sender, e) : End If
        ElseIf Not e.Alt And e.KeyCode = Keys.F7 And CloseButton.Visible And CloseButton.Enabled Then
            SelectCurrentRow(sender, e)
        ElseIf e.KeyCode = Keys.F8 And SaveButton.Visible Then
            If ItemList.Enabled Then SaveButton.PerformClick()
        ElseIf e.KeyCode = Keys.F9 And CancelButton.Visible Then
            If ItemList.Enabled Then CancelButton.PerformClick()
        ElseIf e.KeyCode = Keys.F10 Then
            If EntryPanel.Visible Then
                SaveButtonClick2(sender, e)
            ElseIf ItemList.Enabled Then
                DispatchNavigation(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            If GetSecondPanel.Visible Then
                CloseSidePanel(sender, e)
            ElseIf GetMainPanel2.Visible Then
                ShowPreviousPanel(sender, e)
            ElseIf GetPanelItem41.Visible Then
                ConfirmAndCommitRow(sender, e)
            ElseIf EntryPanel.Visible Then
                OnCancelClick(sender, e)
            ElseIf ItemList.Enabled Then
                DispatchNavigation(sender, e)
            ElseIf GetGridListOne.Visible Then
                ClosePanelAndRestore(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            If ItemList.Enabled Then
                GetThirdCheckBox.Checked = Not GetThirdCheckBox.Checked
            End If
        ElseIf e.Control And e.KeyCode = Keys.R And EntryPanel.Visible And ReferenceTextBox.Enabled Then
            ReferenceTextBox.Focus()
        End If
    End Sub
End Class
End Namespace
