' Shows or hides the form's filter controls when the purchase order, sale order or production plan
' option changes, and keeps the report type list in step.
Namespace ValriLio
Partial Public Class GSTKREG
    Inherits Form

    ''' <summary>
    ''' One handler serves all three options, so it recomputes every visibility from the current
    ''' Checked states.
    ''' </summary>
    Private Sub RdPurcOrderReg_CheckedChanged(sender As Object, e As EventArgs) Handles RdPurcOrderReg.CheckedChanged, RdProdPlan.CheckedChanged, RdSaleOrderReg.CheckedChanged
        ChkOrdQtyDet.Visible = (RdPurcOrderReg.Checked Or RdSaleOrderReg.Checked)
        CboOrdRepType.Visible = (RdPurcOrderReg.Checked Or RdSaleOrderReg.Checked Or RdProdPlan.Checked)
        Label3.Visible = RdProdPlan.Checked
        TxtGroup.Visible = RdProdPlan.Checked
        PnlGroup.Visible = RdProdPlan.Checked
        LblPARTY.Visible = IIf(RdProdPlan.Checked, False, True)
        Panel4.Visible = IIf(RdProdPlan.Checked, False, True)
        If RdPurcOrderReg.Checked Or RdSaleOrderReg.Checked Or RdProdPlan.Checked Then
            If RdProdPlan.Checked Then
                ' Production plan drops the third entry, which the other options append as Party
                ' wise; the count check stops repeated removals.
                If CboOrdRepType.Items.Count = 3 Then CboOrdRepType.Items.RemoveAt(2)
            Else
                If CboOrdRepType.Items.IndexOf("Party wise") = -1 Then CboOrdRepType.Items.Add("Party wise")
            End If
            PnlPurcPrice.Visible = False
            RdSr.Visible = False
            ' RdSr is hidden here, so its selection moves to RdGd.
            If RdSr.Checked Then RdGd.Checked = True
        Else
            RdSr.Visible = True
            PnlPurcPrice.Visible = True
        End If
    End Sub
End Class
End Namespace
