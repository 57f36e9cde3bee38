' Event handlers for the entry form: one copies the active checkbox's state into every grid row's
' select cell, the other refocuses the start date when it fails a range check.
Imports mySWTOOL
Imports Microsoft.Office.Interop
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm
    Inherits Form

    Private Sub CopyCheckStateToRows(sender As Object, e As EventArgs)

        For index As Integer = 0 To Grid.RowCount - 1

            Grid.Item(SelectColumn.Name, index).Value = ActiveCheckBox.Checked

        Next

    End Sub

    Private Sub ValidateRangeInput(sender As Object, e As EventArgs)
        ' The bounds are two table strings with RunCounter and RunCounter plus one appended.
        If DateHelper.IsDateInRange(StartDate.Text, StringTable.GetString1070() & DataHelpers.RunCounter, StringTable.GetString1071() & (DataHelpers.RunCounter + 1)) = False Then

            StartDate.Focus()

        End If
    End Sub

End Class

End Namespace
