Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits Form

    Private Sub ApplyPrimary2023Click(sender As Object, e As EventArgs)
        ' VB's Or does not short-circuit, so both flags are read every time. Without either right
        ' the click does nothing and shows no message.
        If DataHelpers.IsEditEnabled Or DataHelpers.IsAdminMode Then
            Dim labelText As String = labelNine.Text.Trim()
            ' Trimming keeps leading or trailing spaces out of the emptiness check and the stored
            ' value. CType throws if the control is not a TextBox.
            Dim valueText As String = CType(primaryValueBox, TextBox).Text.Trim
            If valueText <> StringTable.EmptyValue() Then
                ' Only a Yes answer writes the file. The label text appears only in the prompt.
                If MsgBox(StringTable.LazyString1941() & labelText & StringTable.LazyString1937() & valueText & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2011()) = MsgBoxResult.Yes Then StatusFiles.WriteSecondaryStatusFile(valueText, 2023)
            Else
                MsgBox(StringTable.LazyString1943())
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the handler above, but reads secondaryValueBox and calls WriteStatusFile.
    ''' </summary>
    Private Sub ApplySecondary2023Click(sender As Object, e As EventArgs)
        If DataHelpers.IsEditEnabled Or DataHelpers.IsAdminMode Then
            Dim labelText As String = labelNine.Text.Trim()
            Dim valueText As String = CType(secondaryValueBox, TextBox).Text.Trim
            If valueText <> StringTable.EmptyValue() Then
                If MsgBox(StringTable.LazyString1936() & labelText & StringTable.LazyString1937() & valueText & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2012()) = MsgBoxResult.Yes Then StatusFiles.WriteStatusFile(valueText, 2023)
            Else
                MsgBox(StringTable.LazyString1940())
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the 2023 primary handler, with 2024 passed as the year.
    ''' </summary>
    Private Sub ApplyPrimary2024Click(sender As Object, e As EventArgs)
        If DataHelpers.IsEditEnabled Or DataHelpers.IsAdminMode Then
            Dim labelText As String = labelNine.Text.Trim()
            Dim valueText As String = CType(primaryValueBox, TextBox).Text.Trim
            If valueText <> StringTable.EmptyValue() Then
                If MsgBox(StringTable.LazyString1941() & labelText & StringTable.LazyString1937() & valueText & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2000()) = MsgBoxResult.Yes Then StatusFiles.WriteSecondaryStatusFile(valueText, 2024)
            Else
                MsgBox(StringTable.LazyString1943())
            End If
        End If
    End Sub

    Private Sub ApplySecondary2024Click(sender As Object, e As EventArgs)
        If DataHelpers.IsEditEnabled Or DataHelpers.IsAdminMode Then
            Dim labelText As String = labelNine.Text.Trim()
            Dim valueText As String = CType(secondaryValueBox, TextBox).Text.Trim
            If valueText <> StringTable.EmptyValue() Then
                If MsgBox(StringTable.LazyString1936() & labelText & StringTable.LazyString1937() & valueText & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2001()) = MsgBoxResult.Yes Then StatusFiles.WriteStatusFile(valueText, 2024)
            Else
                MsgBox(StringTable.LazyString1940())
            End If
        End If
    End Sub

End Class
End Namespace
