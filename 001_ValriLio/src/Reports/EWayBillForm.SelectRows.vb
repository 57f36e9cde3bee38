' Handles two grid actions on i: one sets a Boolean column in every row to match ak.Checked, the
' other checks the current row's document value and passes it, with three other values, to the
' form from MainForm.n() before showing it.
Namespace Reports
Partial Public Class EWayBillForm
    Inherits System.Windows.Forms.Form

    Private Sub SelectAllRows(sender As Object, e As EventArgs)
        Try
            ' With no rows the loops do nothing, and any exception is discarded silently.
            If ak.Checked Then
                For rowIndex As Integer = 0 To i.Rows.Count() - 1
                    i.Item(Localization.StringTable.StringEntry10894(), rowIndex).Value = True
                Next
            Else
                For rowIndex As Integer = 0 To i.Rows.Count() - 1
                    i.Item(Localization.StringTable.StringEntry10894(), rowIndex).Value = False
                Next
            End If
        Catch
        End Try
    End Sub

    Private Sub OpenSelectedRow(sender As Object, e As EventArgs)
        Try
            If i.RowCount > 0 Then
                If IsNothing(i.CurrentRow) Then
                Else
                    Dim docNumber As String = i.CurrentRow.Cells(Localization.StringTable.GetText15691()).Value.ToString
                    ' Length is taken from the untrimmed text, so surrounding spaces count toward
                    ' the required 10 characters.
                    If docNumber.Trim <> Localization.StringTable.A() And docNumber.Length = 10 Then
                        Try
                            ' Clearing first leaves rtn holding only the four values added below,
                            ' in this order; a failed clear is ignored.
                            App.Forms2.MainForm.n().rtn.Clear()
                        Catch
                        End Try
                        App.Forms2.MainForm.n().rtm = 12
                        App.Forms2.MainForm.n().rtp = False
                        App.Forms2.MainForm.n().rtn.Add(App.Forms.DataHelpers.agih)
                        App.Forms2.MainForm.n().rtn.Add(App.Forms.DataHelpers.agii)
                        App.Forms2.MainForm.n().rtn.Add(App.Forms.DataHelpers.SettingsStore(App.Forms.DataHelpers.s))
                        App.Forms2.MainForm.n().rtn.Add(docNumber)
                        App.Forms2.MainForm.n().Show()
                        App.Forms2.MainForm.n().BringToFront()
                    Else
                        MsgBox(Localization.StringTable.GetText15767(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            ' A Nothing cell value makes ToString throw, which ends up here as a critical message
            ' box.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
End Namespace
