' Wires form control events to actions: printing a report, setting a grid mark column in bulk, and
' rerunning CalTotAdvance or ViewPartyDetail when the rate choice or date field changes.
Namespace ValriLio
Partial Public Class GAdvance
    Inherits System.Windows.Forms.Form

    Private Sub BtnPrintRec_Click(sender As Object, e As EventArgs) Handles BtnPrintRec.Click
        plbs.ViewReport(CInt(plbs.PRN_GSTRECEIPT), Me, True, False, False)
    End Sub

    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        ' On an empty grid this loop runs zero times; otherwise each row's DgMARK cell takes
        ' ChkAll's checked state.
        For i As Integer = 0 To DGrdLst.RowCount - 1
            DGrdLst.Item("DgMARK", i).Value = ChkAll.Checked
        Next
    End Sub

    Private Sub CboAPRate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboAPRate.SelectedIndexChanged
        CalTotAdvance()
    End Sub

    Private Sub DtDATE_Leave(sender As Object, e As EventArgs) Handles DtDATE.Leave
        ViewPartyDetail()
    End Sub

End Class
End Namespace
