' Drives an invoice form's grids and printing. Filter changes refill the list grid, and
' goods-detail rows are removed only after two confirmations. The print button either opens a
' customer-slip panel filled from the selected list row or runs a report view. The slip's Proceed
' button passes the slip's dates and customer to the GNINVREP form and runs its report.
' PrintInvDetail builds print text from the marked list rows into the shared filestr.
Namespace ValriLio
Partial Public Class GNewInvoice
    Inherits System.Windows.Forms.Form

    Private Sub BtnGRem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGRem.Click
        ' Any exception here, such as having no current row, is swallowed, and focus still returns
        ' to the grid.
        Try
            DgGoodsDet.Focus()
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical, "Delete Confirmation") = MsgBoxResult.Yes Then
                    DgGoodsDet.Rows.RemoveAt(DgGoodsDet.CurrentRow.Index)
                    DisableCtrlG()
                End If
            End If
        Catch
        End Try
        DgGoodsDet.Focus()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler for all three filter combos, so any filter change refills the list grid.
    ''' </summary>
    Private Sub CboFBType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboFPState.SelectedIndexChanged, CboFBType.SelectedIndexChanged, CboMonth.SelectedIndexChanged
        Call FillGrid()
    End Sub

    Private Sub BtnProceed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnProceed.Click
        Me.Hide()
        GNINVREP.FromEntry = True
        GNINVREP.RepFlag = GNINVREP.CUSTOMERSUPPLY
        ' The form is shown before its fields are set, and its own Proceed handler then runs with
        ' these values.
        GNINVREP.Show()
        GNINVREP.OptCustNm.Checked = True
        GNINVREP.RdASelCust.Checked = True
        GNINVREP.DtFrom.Text = DtFrom.Text
        GNINVREP.DtTo.Text = DtTo.Text
        ' The last entry in the slip customer's HelpValues array is used.
        GNINVREP.TxtCustNm.SetHelpValue(TxtRepCustNm.HelpValues(TxtRepCustNm.HelpValues.Length - 1))
        GNINVREP.ChkPartyAddr.Checked = True
        GNINVREP.BtnProceed_Click(sender, e)
    End Sub


    Private Sub BtnBackCSlip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBackCSlip.Click
        PnlCustSlip.Visible = False
        Pnlgrid.Enabled = True
        DGrdLst.Focus()
    End Sub


    Private Sub TxtFCustNm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFSupnm.TextChanged, TxtFCustNm.TextChanged
        FillGrid()
    End Sub

    Private Sub BtnPrintInv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrintInv.Click
        ' Index 1 opens the customer-slip panel, and the list grid is disabled until Back is
        ' pressed; any other index runs the invoice report.
        If cmbPrintFormat.SelectedIndex = 1 Then
            If DGrdLst.CurrentRow Is Nothing Then Exit Sub
            Pnlgrid.Enabled = False
            PnlCustSlip.Visible = True
            PnlCustSlip.BringToFront()
            ' From and To both take the row's date, so the slip covers that single day.
            DtFrom.Text = DGrdLst.CurrentRow.Cells("DDgDATE").Value
            DtTo.Text = DGrdLst.CurrentRow.Cells("DDgDATE").Value
            TxtRepCustNm.SetHelpValue(DGrdLst.CurrentRow.Cells("DgPARTY").Value)
            DtFrom.Focus()
        Else
            Call ViewReport(PRN_NEWINVOICE, Me, True, False, False)
        End If
    End Sub

    Public Function PrintInvDetail() As Boolean
        Dim ChkStr As String = "", RecCnt As Integer = 0
        filestr = ""
        For i = 0 To DGrdLst.RowCount - 1
            Try
                If DGrdLst.Item(DgMARK.Name, i).Value Then
                    ' Puts two invoices on each page: with three marked rows, RecCnt goes 1, 2,
                    ' then resets to 1 and a PAGEBREAK comes before the third.
                    If RecCnt = 2 Then
                        RecCnt = 1
                        ChkStr += PAGEBREAK
                    Else
                        RecCnt += 1
                    End If
                    ChkStr += PrintInvoice(i)
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, "B#" & i)
            End Try
        Next
        If RecCnt = 0 Then
            ' If the user says Yes but there is no current row, AndAlso fails and the method
            ' returns False.
            If MsgBox("you have not selected any record !" & vbCrLf & "Do you wish to generate invoice for current record ?", vbYesNo) = MsgBoxResult.Yes AndAlso DGrdLst.CurrentRow IsNot Nothing Then
                ChkStr += PrintInvoice(DGrdLst.CurrentRow.Index)
            Else
                ChkStr = ""
                filestr = ""
                Return False
            End If
        End If
        If PrintOpt.RdSpec.Checked And ChkStr.Trim <> "" Then
            ' Adds the tail of filestr, from "</body>" onward, after the invoices.
            ChkStr += vbCrLf & filestr.Substring(filestr.IndexOf("</body>"))
        End If
        filestr = ChkStr
        Return True
    End Function

End Class
End Namespace
