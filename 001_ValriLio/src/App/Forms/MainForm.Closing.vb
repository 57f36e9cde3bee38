' Closing the form closes the data session, then the secondary connection, swallowing any
' exception from either.
Namespace App.Forms
Partial Public Class MainForm
    Inherits Form

    Private Sub HandleFormClosing(ba As Object, bb As FormClosingEventArgs) Handles Me.FormClosing
        Try
            DataHelpers.DbSession.Close(DataHelpers.Accessor)
        Catch : End Try

        ' Own Try block, so this still runs if the first close threw.
        Try
            DataHelpers.ConnectionHolder3.Close(DataHelpers.SecondaryConnection)
        Catch : End Try
    End Sub
End Class
End Namespace
