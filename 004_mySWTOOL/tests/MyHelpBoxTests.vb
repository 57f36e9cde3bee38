Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.MyHelpTextBox

Public Class MyHelpBoxTests

    Private Class HelpBox
        Inherits MyHelpBox
        Public Sub New()
            Dim Frm As New Form
            Frm.Controls.Add(Me)
            Frm.Show()
        End Sub
        Public Sub Press(ByVal Key As Keys)
            OnKeyDown(New KeyEventArgs(Key))
        End Sub
    End Class

    <Fact>
    Public Sub F1_ListsTheTableAndThePickedRowFillsTheBox()
        Dim Hb As New HelpBox
        Hb.DbSourceType = DbSrcTy.DATAPATH
        Hb.DbSourcePath = MakeMasters()
        Hb.DbFieldNames = New String() {"NAME", "CODE", "SRNO"}

        Hb.Press(Keys.F1)

        ' DATAPATH with no file or table named opens MASTERS.MDB's HELPLIST, sorted by name.
        Assert.Equal(3, Hb.GrdHlp.RowCount)
        Assert.Equal("AHMEDABAD", Hb.GrdHlp(0, 0).Value)
        Hb.GrdHlp.CurrentCell = Hb.GrdHlp(0, 2)
        Hb.GrdRowSel()
        Assert.Equal("SURAT", Hb.Text)
        Assert.Equal(New Double() {0, 1}, Hb.HelpIDArr)
    End Sub

    <Fact>
    Public Sub SetHelpValue_ShowsTheNameOfAKeyAndConditionLimitsTheList()
        Dim Hb As New HelpBox
        Hb.DbSourceType = DbSrcTy.DATAPATH
        Hb.DbSourcePath = MakeMasters()
        Hb.DbSourceFile = "MASTERS.MDB"
        Hb.DbTableName = "HELPLIST"
        Hb.DbFieldNames = New String() {"NAME", "CODE", "SRNO"}
        Hb.SetHelpValue(3)
        Assert.Equal("BARODA", Hb.Text)

        Hb.DbCondition = "CODE <> 'B1'"
        Dim Grd As New DataGridView With {.AllowUserToAddRows = False}
        Hb.SetHelpShow(Grd)
        Assert.Equal(2, Grd.RowCount)
    End Sub
End Class
