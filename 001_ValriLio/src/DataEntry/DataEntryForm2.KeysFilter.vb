' Handles a data-entry form's function keys, its switch from the main panel into the entry panel,
' and its group filter; the filter takes the last help value of the group box, stores it in
' _auxValue, builds HelpBox2's database condition from it, then refreshes the detail labels.
Namespace DataEntry
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 快捷键
    ''' </summary>
    Private Sub HandleFunctionKeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' F2 clears, F3 edits and F4 deletes; any other key is ignored.
        If e.KeyCode = Keys.F2 Then
            Call ClearInputFields(sender, e)
        ElseIf e.KeyCode = Keys.F3 Then
            Call OnEditClicked(sender, e)
        ElseIf e.KeyCode = Keys.F4 Then
            Call OnDeleteClicked(sender, e)
        End If
    End Sub
    Private Sub CommitEdit(ByVal ___sender As Object, ByVal ___e As System.EventArgs)

        ' An enabled footer panel means edit mode is already active, so the call leaves it
        ' instead.
        If Me.FooterPanel.Enabled Then
            Call ExitEditMode()
            Exit Sub
        End If
        ' Overwriting an existing code with a zero search value needs confirmation, defaulting to
        ' No.
        If Me.CodeTextBox.Value > 0 And Me.SearchBox.Value = 0 Then
            If MsgBox(Localization.StringTable.LazyString21378, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                CType(Me.CodeTextBox, System.Windows.Forms.TextBox).Text = Me.SearchBox.Value
            End If
        Else
            CType(Me.CodeTextBox, System.Windows.Forms.TextBox).Text = Me.SearchBox.Value
        End If
        ' The panels switch even when the user answers No.
        Me.MainPanel.Visible = False
        CType(Me.EntryPanel, System.Windows.Forms.Control).Enabled = True
        CType(Me.DescriptionTextBox, System.Windows.Forms.Control).Focus()
    End Sub
    Private Sub ApplyFilterCondition(ByVal sender As Object, ByVal e As System.EventArgs)
        If CType(Me.GetTxtGroup(), System.Windows.Forms.TextBox).Text.Trim <> Localization.StringTable.A Then
            ' The last element of HelpValues is the key.
            _auxValue = CInt(Me.GetTxtGroup().HelpValues(Me.GetTxtGroup().HelpValues.Length - 1))
            Me.HelpBox2.DbCondition = Localization.StringTable.CachedStringAt18923 & Me.GetTxtGroup().HelpValues(Me.GetTxtGroup().HelpValues.Length - 1)
        Else
            _auxValue = 0
            Me.HelpBox2.DbCondition = Localization.StringTable.A
        End If
        RefreshDetailLabels()
    End Sub
    Private Sub ResetFilterText(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(Me.HelpBox2, System.Windows.Forms.TextBox).Text = Localization.StringTable.A
    End Sub

End Class
End Namespace
