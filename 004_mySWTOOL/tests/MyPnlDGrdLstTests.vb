Imports mySWTOOL.melraRel

Public Class MyPnlDGrdLstTests

    Private Class Grid
        Inherits DataGridView
        Public Sub Press(ByVal Key As Char)
            OnKeyPress(New KeyPressEventArgs(Key))
        End Sub
    End Class

    <Fact>
    Public Sub ListFromItsTable_TypingFindsTheRowInTheEnteredColumn()
        Dim Pnl As New MyPnlDGrdLst
        Dim Grd As New Grid With {.AllowUserToAddRows = False}
        Grd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "DgNAME", .DataPropertyName = "NAME"})
        Grd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "DgCODE", .DataPropertyName = "CODE"})
        ' As the forms' designers join them: the grid is the form's, handed to the panel.
        Pnl.Controls.Add(Grd)
        Pnl.DGrdLst = Grd
        Dim Frm As New Form
        Frm.Controls.Add(Pnl)
        Frm.Show()
        Pnl.DbTableName = "HELPLIST"
        Pnl.DbSourceFile = Path.Combine(MakeMasters(), "MASTERS.MDB")

        SetDllGridFld(Pnl, Pnl.DbSourceFile, " WHERE CODE <> ? ORDER BY NAME", "", New ArrayList From {"S1"})
        Assert.Equal(2, Grd.RowCount)

        Grd.CurrentCell = Grd(0, 0)
        Grd.Press("b"c)
        Grd.Press("a"c)
        Assert.Equal("BA", Pnl.TxtSearch.Text)
        Assert.Equal(1, Grd.CurrentCell.RowIndex)
        Assert.Equal("BARODA", Grd.CurrentRow.Cells(0).Value)
        ' Entering another column starts a new search.
        Grd.CurrentCell = Grd(1, 1)
        Assert.Equal("", Pnl.TxtSearch.Text)
    End Sub
End Class
