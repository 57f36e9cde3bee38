Namespace ValriLio
''' <summary>
''' Statement start window ("havala"): for H_DEPRECIATION it asks whether the depreciation statement
''' lists each asset's detail (ChkDetail, read by DeprITax.RepDeprStatement) and hands the statement to
''' the print options (PrintOpt with plbs.PRN_DEPRSTATE).
''' </summary>
Public Class FrmHavala
    Inherits System.Windows.Forms.Form

    Public Const H_DEPRECIATION As Integer = 1
    Public HavalaType As Integer
    Friend WithEvents ChkDetail As New CheckBox With {.Text = "PRINT DETAIL OF EACH ASSET", .AutoSize = True, .Location = New Point(20, 20)}
    Friend WithEvents BtnProceed As New Button With {.Text = "PROCEED", .Location = New Point(20, 55), .Size = New Size(100, 28)}
    Friend WithEvents BtnExit As New Button With {.Text = "EXIT", .Location = New Point(140, 55), .Size = New Size(100, 28)}

    Public Sub New()
        Me.Text = "DEPRECIATION STATEMENT"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Size = New Size(300, 140)
        Me.Controls.AddRange(New Control() {ChkDetail, BtnProceed, BtnExit})
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If HavalaType = H_DEPRECIATION Then
            plbs.SourceReport = plbs.PRN_DEPRSTATE
            PrintOpt.Show()
        End If
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
