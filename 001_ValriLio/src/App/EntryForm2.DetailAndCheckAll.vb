' Event handlers for an entry form. One reloads the record, maps a stored type code onto the type
' combo box, then shows or hides a detail label and combo based on view mode and count. Others
' forward key navigation, apply a check-all state to grid rows and the database, open a report
' form, and copy one textbox into another.
Imports App.Forms

Namespace App
Partial Public Class EntryForm2
    Inherits Form

    Private Sub UpdateDetailVisibility(sender As Object, e As EventArgs)
        ' LoadRecord runs before either block reads the textbox or the mode fields.
        LoadRecord()

        ' Any error here, such as CInt failing on the scalar, is ignored and the second block
        ' still runs.
        Try
            If CType(GetValueTextbox(), TextBox).Text.Trim <> AppStrings.Messages.DefaultText() And IsEditMode = False Then

                Dim rowNo As Integer = CInt(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, AppStrings.Messages.TypeQuery() & CurrentId, True))

                ' Stored codes map to combo indexes 3→1, 2→2, 1→3, 5→4, anything else→0; a stored
                ' 5 selects the fifth item.
                Select Case rowNo
                    Case 3
                        rowNo = 1
                    Case 2
                        rowNo = 2
                    Case 1
                        rowNo = 3
                    Case 5

                        rowNo = 4
                    Case Else
                        rowNo = 0
                End Select


                GetTypeComboBox().SelectedIndex = rowNo

            End If
        Catch
        End Try

        Try
            If ViewMode = BalanceTools.Choice01 Then
                If CType(GetValueTextbox(), TextBox).Text.Trim <> AppStrings.Messages.DefaultText() Then
                    If CurrentCount = BalanceTools.Choice43 Then
                        GetLabelEighteen().Visible = True
                        GetComboBoxFour().Visible = True
                    Else
                        GetLabelEighteen().Visible = False
                        GetComboBoxFour().Visible = False
                        GetComboBoxFour().SelectedIndex = 0
                    End If
                End If
            Else
                ' Outside Choice01 view only the selection resets; visibility is left unchanged.
                GetComboBoxFour().SelectedIndex = 0
            End If
        Catch
        End Try

    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleKeyNavigation(sender, e.KeyCode)
    End Sub
    Private Sub ApplyCheckAllToRows(sender As Object, e As EventArgs)

        ' Grid cells are set first, then one command sends the same Boolean, appended to the
        ' command text as "True" or "False".
        For i = 0 To EntryGrid.RowCount - 1
            EntryGrid(GetSelectColumn().Name, i).Value = GetThirdCheckBox().Checked
        Next
        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, AppStrings.Messages.CheckAllCommand() & GetThirdCheckBox().Checked, True, True, AppStrings.Messages.DefaultText())
    End Sub

    Private Sub OpenDialog(sender As Object, e As EventArgs)

        ' PrintMode is set before the report form opens.
        DataHelpers.PrintMode = True
        ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot20), Me, True, False, False)
    End Sub

    Private Sub CopyTextBoxValue(sender As Object, e As EventArgs)
        CType(GetTextbox2(), TextBox).Text = CType(GetTwelfthTextBox(), TextBox).Text
    End Sub
End Class
End Namespace
