Imports App.Forms

Namespace DataEntry
Public Class StateGridForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub SelectLocation_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing always restores the main menu panel.
        Global.App.Forms2.MainForm.Instance.MenuPanel.Visible = True
    End Sub
    Private Sub SelectLocation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ExitButton_Click(sender, e)
        End If
    End Sub
    Private Sub SelectLocation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        ScreenScaler.ScaleGridColumns(Me.StateGrid, -1.0)
        Try
            Dim i As Integer = 0
            ' Element 0 of UniqueStates is skipped, so with Length 5, rows 0 to 3 show entries 1
            ' to 4. UniqueStatesCode must be at least as long; if it is shorter or missing, the
            ' loop ends in the Catch.
            For i = 0 To DataHelpers.UniqueStates.Length - 2
                StateGrid.Rows.Add(1)
                StateGrid.Item(StateNameColumn.Name, i).Value = DataHelpers.UniqueStates(i + 1)
                StateGrid.Item(StateCodeColumn.Name, i).Value = DataHelpers.UniqueStatesCode(i + 1)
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
