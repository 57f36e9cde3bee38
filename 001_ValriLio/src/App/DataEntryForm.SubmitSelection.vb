Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    Private Sub OnSubmitClicked(ByVal la As System.Object, ByVal lb As System.EventArgs)

        ' Input made only of spaces counts as empty.
        If GetQuantityTextbox.Text.Trim = Localization.StringTable.EmptyText Then

            MsgBox(Localization.StringTable.GetString1066, MsgBoxStyle.Information, Localization.StringTable.GetString1067)
            GetQuantityTextbox.Focus()
        Else
            FilterTextbox.Text = GetQuantityTextbox.Text
            RefreshGrid()
            CaptionLabel.Visible = True
            CaptionLabel.BringToFront()
        End If

    End Sub
    Private Sub OnCancelClicked2(ByVal la As System.Object, ByVal lb As System.EventArgs)
        CaptionLabel.Visible = False
    End Sub
    Private Sub OnRefreshClicked2(ByVal la As System.Object, ByVal lb As System.EventArgs)
        RefreshGrid()
    End Sub

    Public Function TryCollectSelection() As Boolean
        Dim lJ As String = Localization.StringTable.EmptyText
        Dim lc As Integer = 0

        Forms.ReportHelpers.OutputBuffer = Localization.StringTable.EmptyText

        For la As Integer = 0 To Me.DataGrid1.RowCount - 1
            ' A row that fails is reported with its index and skipped, and the loop goes on with
            ' the next row.
            Try
                If CType(Me.DataGrid1.Item(Me.GetCheckBoxColumn1.Name, la).Value, Boolean) Then

                    ' lc becomes 1 after the first ticked row, so DefaultSlot goes only between
                    ' rows and never before the first.
                    If lc = 1 Then
                        lJ += Forms.ReportHelpers.DefaultSlot
                    End If
                    lc = 1
                    lJ += Me.BuildReport(la)
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Localization.StringTable.GetString8664 & la)
            End Try

        Next

        ' If no row is ticked, the user may export the current row instead. Declining clears the
        ' buffer and returns False.
        If lc = 0 Then
            If MsgBox(Localization.StringTable.GetString8665, MsgBoxStyle.YesNo) = MsgBoxResult.Yes AndAlso Me.DataGrid1.CurrentRow IsNot Nothing Then
                lJ += Me.BuildReport(Me.DataGrid1.CurrentRow.Index)
            Else
                lJ = Localization.StringTable.EmptyText
                Forms.ReportHelpers.OutputBuffer = Localization.StringTable.EmptyText
                Return False
            End If
        End If

        If Forms2.MainForm.OptionsForm.AppendCheck.Checked And lJ.Trim() <> Localization.StringTable.EmptyText Then
            lJ = lJ & Localization.StringTable.CachedText1528 & Forms.ReportHelpers.OutputBuffer.Substring(Forms.ReportHelpers.OutputBuffer.IndexOf(Localization.StringTable.GetCachedString7872))
        End If
        Forms.ReportHelpers.OutputBuffer = lJ

        Return True
    End Function

End Class
End Namespace
