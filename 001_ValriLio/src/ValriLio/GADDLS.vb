Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The GST invoice expense master (GADDLS: the add/less charges offered on invoices and orders),
''' opened by MDISAcc's GST INVOICE EXPENSE MASTER and by the GST setup's add/less button: it
''' lists the charges with their GST rate and whether GST applies, lets them be changed, and adds
''' new ones the way the company's default charges are made (each with its expense account).
''' </summary>
Public Class GADDLS
    Inherits Form
    Public ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = True, .RowHeadersVisible = False}
    Public WithEvents BtnSave As New Button With {.Text = "Save", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "GST INVOICE EXPENSE MASTER"
        Width = 560 : Height = 360
        StartPosition = FormStartPosition.CenterParent
        Grid.Columns.Add("SRNO", "SRNO") : Grid.Columns("SRNO").Visible = False
        Grid.Columns.Add("PARTICULAR", "Particular") : Grid.Columns("PARTICULAR").Width = 220
        Grid.Columns.Add("GSTRT", "GST %")
        Grid.Columns.Add("GAPLI", "Applies (Y/N)")
        Grid.Columns.Add("PARTYNM", "Account") : Grid.Columns("PARTYNM").ReadOnly = True : Grid.Columns("PARTYNM").Width = 160
        Controls.Add(Grid)
        Controls.Add(BtnSave)
        Dim Cmd As New OleDbCommand("SELECT SRNO,PARTICULAR,GSTRT,GAPLI,PARTYNM FROM GADDLS ORDER BY PARTICULAR", structC.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            Grid.Rows.Add(Dr("SRNO"), Dr("PARTICULAR") & "", Val(Dr("GSTRT") & ""), Dr("GAPLI") & "", Dr("PARTYNM") & "")
        End While
        DisposeCmd(Cmd, Dr, Nothing)
    End Sub

    ''' <summary>Writes every row back: changed ones in place, new ones (no SRNO) as new charges.</summary>
    Public Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Grid.EndEdit()
        For Each R As DataGridViewRow In Grid.Rows
            If R.IsNewRow Then Continue For
            Dim Name As String = ("" & R.Cells("PARTICULAR").Value).Trim
            If Name = "" Then Continue For
            Dim Id As Integer = Val("" & R.Cells("SRNO").Value)
            Dim Apli As String = IIf(("" & R.Cells("GAPLI").Value).Trim.ToUpper.StartsWith("N"), "N", "Y")
            If Id <= 0 Then
                Id = Company.InsertDefAddLess(Name, Apli, Name & " a/c", 6, "Expense", True)
                R.Cells("SRNO").Value = Id
                R.Cells("PARTYNM").Value = GetValue(structC.Con, "SELECT PARTYNM FROM GADDLS WHERE SRNO = " & Id, True)
            End If
            DBQueryP(structC.Con, "UPDATE GADDLS SET PARTICULAR = ?, GSTRT = ?, GAPLI = ? WHERE SRNO = ?", Name, Val("" & R.Cells("GSTRT").Value), Apli, Id)
        Next
        Close()
    End Sub

    Private Sub GADDLS_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Opened from the menu (no owner window): the menu bar comes back.
        If Owner Is Nothing Then MDISAcc.ToolStrip2.Visible = True
    End Sub
End Class
End Namespace
