' Recomputes the production-in line of the current record from the summed totals of its
' production-out lines, writes the new rate and amounts back, and reloads the grid. It also passes
' the chosen formula goods to the consumption-rate form.
Imports ValriLio.Tool
Imports ValriLio.Transactions
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GCPDet
    Inherits System.Windows.Forms.Form

#Region "Local Variable"
#End Region

#Region "Set Value"
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Dim SQLQ As New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & PROD_IN & " AND SLINK = " & Tabid & " ORDER BY SRNO", structY.Con)
        Dim Rs As OleDbDataReader = SQLQ.ExecuteReader
        Try
        ' Only the first production-in row, in SRNO order, is read and updated.
        Rs.Read()
        If Rs.HasRows Then
            Dim GTot1 As Double = 0
            Dim SQLQ1 As New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & PROD_OUT & " AND SLINK = " & Tabid & " ORDER BY SRNO", structY.Con)
            Dim Rs1 As OleDbDataReader = SQLQ1.ExecuteReader
            Try
            While Rs1.Read
                GTot1 = GTot1 + Rs1("GTOT1")
            End While
            Finally
            DisposeCmd(SQLQ1, Rs1, Nothing)
            End Try
            ' Rate is the summed out-total per unit of input; for example, 250 over a QTY of 3
            ' gives 83.33.
            Dim Rate As Double = Math.Round(GTot1 / Rs("QTY"), 2)
            ' Adds the GDISC percentage on top of the total; 1000 with GDISC 5 gives 1050.
            Dim DiscAmt As Double = GTot1 + Math.Round(((GTot1 * Rs("GDISC")) / 100), 2)
            DBQuery(structY.Con, "UPDATE GGOODDET SET [RATE] = " & Rate & ",GTOT1 = " & GTot1 & ",GTAXABLE = " & GTot1 & ",RATEWOTAX = " & Rate & ",GROSSWOTAX = " & GTot1 & ",AMTWITHTAX = " & GTot1 & ",DISCAMT=" & DiscAmt & " WHERE [SRNO] = " & Rs("SRNO"), False, True, "")
        End If
        Finally
        DisposeCmd(SQLQ, Rs, Nothing)
        End Try
        ' Runs even when no production-in row exists.
        FillNewPCGrid()

    End Sub

    Private Sub BtnConsRt_Click(sender As Object, e As EventArgs) Handles BtnConsRt.Click
        If Me.TxtNFMGoods.Text.Trim = "" Then
            MsgBox("Please select Formula goods !")
            TxtNFMGoods.Focus()
            Exit Sub
        End If
        ' Takes the last entry of HelpValues as the formula goods id.
        FMTabid = Me.TxtNFMGoods.HelpValues(Me.TxtNFMGoods.HelpValues.Length - 1)
        FrmConRate.FMTabid = FMTabid
        FrmConRate.Show()

    End Sub

#End Region
End Class
End Namespace
