Namespace ValriLio
Public Class FrmState

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub SelectLocation_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing always restores the main menu panel.
        MDISAcc.ToolStrip2.Visible = True
    End Sub
    Private Sub SelectLocation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ExitButton_Click(sender, e)
        End If
    End Sub
    Private Sub SelectLocation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        DGridSkin(Me.StateGrid, -1)
        Try
            Dim i As Integer = 0
            ' Element 0 of StateArr is skipped, so with Length 5, rows 0 to 3 show entries 1
            ' to 4. StateCode must be at least as long; if it is shorter or missing, the
            ' loop ends in the Catch.
            For i = 0 To StateArr.Length - 2
                StateGrid.Rows.Add(1)
                StateGrid.Item(StateNameColumn.Name, i).Value = StateArr(i + 1)
                StateGrid.Item(StateCodeColumn.Name, i).Value = StateCode(i + 1)
            Next
        Catch
        End Try
        StateGrid.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

End Class
End Namespace
