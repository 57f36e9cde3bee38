Imports mySWTOOL

Public Class PrintModuleTests

    Private Function MakeGrid() As DataGridView
        Dim Grd As New DataGridView
        Grd.AllowUserToAddRows = False
        Grd.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "Sel"})
        Grd.Columns.Add("Name", "Name")
        Grd.Columns.Add("Amount", "Amount")
        Grd.Columns("Amount").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd.Rows.Add(True, "ACME TRADERS", 1250.5)
        Grd.Rows.Add(False, "BETA STORES", 99)
        Return Grd
    End Function

    <Fact>
    Public Sub PrnGridReg_WritesTheChosenColumnsOfTheTickedRowsAsHtml()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "PrnGridReg" & Guid.NewGuid.ToString("N"))
        PrintColSet.FilePath = Dir
        Dim ColSelArr() As Object = {New Object() {"Sel", True, "Sel", 3}, New Object() {"Name", True, "Party Name", 20}, New Object() {"Amount", True, "Amount", 10}}

        PrnGridReg(False, MakeGrid(), ColSelArr, 33, "PARTY LIST", "", "", True)
        PrnGridReg(True)

        Dim Html As String = File.ReadAllText(Path.Combine(Dir, "GenTblRep.Html"))
        Assert.Contains("<B>PARTY LIST</B>", Html)
        Assert.Contains("<B>Party Name</B>", Html)
        Assert.Contains("ACME TRADERS", Html)
        Assert.Contains("1250.5", Html)
        ' A ticked check-box cell prints the tick mark; the unticked row is left out.
        Assert.Contains(TICK, Html)
        Assert.DoesNotContain("BETA STORES", Html)
    End Sub
End Class
