' Turns Enter in the grid into the navigate action, only when the grid has rows and Button8 is
' enabled.
Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    Private Sub GridKeyDown(la As Object, lb As KeyEventArgs)
        If Me.DataGrid2.Rows.Count > 0 Then
            If lb.KeyCode = Keys.Enter Then
                If Me.Button8.Enabled Then
                    ' Marks Enter as handled so the control's default processing of the key is
                    ' suppressed.
                    lb.Handled = True
                    Me.HandleNavigateAction(la, lb)
                End If
            End If
        End If
    End Sub
End Class
End Namespace
