' When the main form closes, it releases two shared connections and then either releases a third
' and ends the process, or shows the company form again.
Imports MySWTool
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop
Imports System.Data.Sql
Namespace ValriLio
Partial Public Class MDISAcc
    Inherits System.Windows.Forms.Form

    Private Sub MDIForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        structC.DisposeConnection(structC)
        structY.DisposeConnection(structY)
        If DscCashFlag = True Then
            structM.DisposeConnection(structM)
            End
        Else
            ' The entered group is assigned before Show, so the company form already holds it when
            ' it appears.
            Company.ListGroupID = EnteredGroupId
            Company.Show()
        End If
    End Sub
End Class
End Namespace
