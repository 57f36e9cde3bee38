' On closing, clears any pending-close state, shows the main form's tree again, reopens its
' customer dropdown and focuses a text box chosen by Mode and FocusSecondary, then closes open
' shared database connections.
Imports App.Forms

Namespace App
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Public F3Clk As Boolean

    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If ClosePending Then
            ' Clearing the flag here makes the next block's Not ClosePending test true, so after a
            ' pending close the focus block also runs unless IntrdID is set.
            ClosePending = False
            If F3Clk Then F3Clk = False
            Forms2.MainForm.BI().Tree1.Visible = True
        End If
        If Not DataHelpers.IntrdID And Not ClosePending Then
            Forms2.MainForm.BI().Tree1.Visible = True
            Forms2.MainForm.BI().CmbCust.ShowDropDown()
            If Mode = BalanceTools.Choice01 Then
                If FocusSecondary Then
                    Forms2.MainForm.BI().TxtKeyDtls.Select()
                Else
                    Forms2.MainForm.BI().TxtIntroName.Select()
                End If
            Else
                Forms2.MainForm.BI().TxtMainName.Select()
            End If
        End If
        ' Errors while closing these connections are caught and ignored, so the handler goes on to
        ' the last step.
        Try
            If Mode = BalanceTools.Choice01 Then
                If TextFormatter.SqlCom.MyCon.State = ConnectionState.Open Then TextFormatter.SqlCom.MyCon.Close()
                If TextFormatter.SqlCom1.MyCon.State = ConnectionState.Open Then TextFormatter.SqlCom1.MyCon.Close()
            End If
        Catch ex As Exception
        End Try
        ' Closes this connection only when one of the four flags is set and the connection object
        ' exists.
        If DataHelpers.SqlConIntrd Or DataHelpers.EditIntrd Or DataHelpers.IsReportIntrd Or DataHelpers.EditIntrdCliptToexcel Then If Not IsNothing(DataHelpers.SqlComIntrd.MyCon) Then If DataHelpers.SqlComIntrd.MyCon.State = ConnectionState.Open Then DataHelpers.SqlComIntrd.MyCon.Close()
    End Sub
End Class
End Namespace
