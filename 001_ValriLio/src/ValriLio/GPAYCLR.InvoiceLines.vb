' Code-behind for the invoice clearance form. Choosing a customer fills the party labels and
' reloads the invoice list. The goods grid holds one row per cleared invoice, and CalInvTotal
' recomputes every summary box from those rows whenever a row is removed, an amount box is left,
' or returned goods are saved. ChkInvEntry decides whether the charge boxes are summed from grid
' columns or typed in by hand. PrintDetail joins the invoice printouts of marked list rows into
' filestr for ViewReport.
Imports vb = Microsoft.VisualBasic
Imports BL = ValriLio.FTRANS
Imports C1 = ValriLio.CLS
Namespace ValriLio
Partial Public Class GPAYCLR
    Inherits System.Windows.Forms.Form

    Private Sub ViewCustomerDetail()
        Try
            If TxtCCustNm.Text.Trim <> "" Then
                ' CustID comes from the last element of HelpValues and the label from element 2. A
                ' non-numeric id makes CInt throw, which is handled by the Catch below.
                CustID = CInt(TxtCCustNm.HelpValues(TxtCCustNm.HelpValues.Length - 1))
                LblPGstNo.Text = TxtCCustNm.HelpValues(2)
                ' Each PARTY lookup is keyed by the integer CustID, so the value built into the
                ' SQL text is always numeric.
                LblCustState.Text = GetValue(structC.Con, "SELECT state FROM PARTY WHERE SRNO = " & CustID, True)
                LblCustGrp.Text = GetValue(structC.Con, "SELECT PGROUP FROM PARTY WHERE SRNO=" & CustID, False)
                CUgroupId = GetValue(structC.Con, "SELECT PGROUPID FROM PARTY WHERE SRNO=" & CustID, False)
            Else
                CustID = 0
                LblPGstNo.Text = ""
                LblCustState.Text = ""
                LblCustGrp.Text = ""
                CUgroupId = 0
            End If
        Catch
            ' A failed lookup clears the customer, so no field keeps the previous customer's data.
            CustID = 0
            LblPGstNo.Text = ""
            LblCustState.Text = ""
            LblCustGrp.Text = ""
            CUgroupId = 0
        End Try
        ' FillInvoice runs after either branch, and also after a failed lookup. Its own Try keeps
        ' a failure there from undoing the customer fields set above.
        Try
            FillInvoice(False)
        Catch
        End Try
    End Sub
    Private Sub TxtCSupNm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCSupnm.Leave
        ViewSupplierDetail()
    End Sub
    Private Sub TxtCCustNm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCCustNm.Leave
        ViewCustomerDetail()
    End Sub
    Private Sub ModifyRecord()
        Try
            If Not IsNothing(DgGoodsDet.CurrentCell) Then
                ' Only the invoice date, number, invoice amount and goods amount columns open the
                ' invoice picker. Any other column just moves focus on.
                If DgGoodsDet.CurrentCell.ColumnIndex = DgINVDATE.Index Or _
                    DgGoodsDet.CurrentCell.ColumnIndex = DgInvNo.Index Or _
                    DgGoodsDet.CurrentCell.ColumnIndex = DgINVAMT.Index Or _
                    DgGoodsDet.CurrentCell.ColumnIndex = DgGoodsAmt.Index Then
                    ' A row whose invoice id is 0 has no invoice linked yet, so the picker is
                    ' offered.
                    If DgGoodsDet.CurrentRow.Cells(DgINVID.Name).Value = 0 Then
                        Dim i As Integer = 0
                        Dim Fnd As Boolean = False
                        Dim j As Integer = 0
                        Dim cntr As Integer = 0
                        ' FillInvoice(True) returns a count of invoices. Zero shows a message;
                        ' otherwise the clearance panel is disabled while the invoice panel is
                        ' shown with its first date cell selected.
                        cntr = FillInvoice(True)
                        If cntr = 0 Then
                            vb.MsgBox("INVOICE RECORD NOT AVAILABLE !", MsgBoxStyle.Information)
                            DgGoodsDet.Focus()
                        Else
                            PnlClrEntry.Enabled = False
                            PnlInv.Visible = True
                            PnlInv.BringToFront()
                            DgInv.Item(DgHInvDate.Name, 0).Selected = True
                        End If
                        DgInv.Focus()
                    Else
                        ' For a row that is already linked, focus goes to the first editable
                        ' amount cell, which is the CD column when per-row charge entry is on.
                        If DgGCDAMT.Visible Then
                            DgGoodsDet.CurrentRow.Cells(DgGCDAMT.Name).Selected = True
                        Else
                            DgGoodsDet.CurrentRow.Cells(DgGCLRAMT.Name).Selected = True
                        End If
                    End If
                Else
                    DgGoodsDet.Focus()
                    ' Leaving the pending-amount column jumps to the next row's date cell. On the
                    ' last row the selection stays where it is.
                    If DgGoodsDet.CurrentCell.ColumnIndex = DgGPendAmt.Index Then
                        If DgGoodsDet.CurrentCell.RowIndex < DgGoodsDet.RowCount - 1 Then
                            DgGoodsDet.Item(DgINVDATE.Name, DgGoodsDet.CurrentCell.RowIndex + 1).Selected = True
                        End If
                    Else
                        SendKeys.Send("{TAB}")
                    End If
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub BtnGRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGRem.Click
        Try
            DgGoodsDet.Focus()
            If vb.MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo _
                                     + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                ' Removal needs two confirmations, both defaulting to No.
                If vb.MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo _
                + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                    Try
                        ' The removed row's invoice amount is added back to the pending amount of
                        ' the first matching invoice in DgInv. For example, pending 200 plus a row
                        ' amount of 300 gives 500, so the invoice can be cleared again.
                        For i = 0 To DgInv.RowCount - 1
                            If DgInv.Item(DgHInvID.Name, i).Value = DgGoodsDet.CurrentRow.Cells(DgINVID.Name).Value Then
                                DgInv.Item(DgHPendAmt.Name, i).Value += DgGoodsDet.CurrentRow.Cells(DgINVAMT.Name).Value
                                Exit For
                            End If
                        Next
                    Catch
                    End Try
                    ' The row is removed even if the give-back loop above threw.
                    DgGoodsDet.Rows.RemoveAt(DgGoodsDet.CurrentRow.Index)
                    DisableCtrlG()
                End If
            End If
        Catch
        End Try
        DgGoodsDet.Focus()
    End Sub
    ''' <summary>
    ''' Keeps the remove button in step with the row count and recomputes the totals after any row
    ''' change.
    ''' </summary>
    Private Sub DisableCtrlG()
        If DgGoodsDet.Rows.Count <= 0 Then
            BtnGRem.Enabled = False
        Else
            BtnGRem.Enabled = True
        End If
        CalInvTotal()
    End Sub
    Private Sub CalInvTotal()
        CinvAmt = 0
        Dim i As Integer = 0
        ' AMT(1) holds the clearance sum, AMT(2) to AMT(6) the five charge columns, and AMT(9) the
        ' goods amount; CinvAmt holds the invoice amount sum.
        Dim AMT(10) As Double
        For i = 0 To DgGoodsDet.Rows.Count - 1
            AMT(1) += Val(DgGoodsDet(DgGCLRAMT.Name, i).Value)
            AMT(7) += Val(DgGoodsDet(DgGNetAmt.Name, i).Value)
            AMT(8) += Val(DgGoodsDet(DgGPendAmt.Name, i).Value)
            AMT(9) += Val(DgGoodsDet(DgGoodsAmt.Name, i).Value)
            CinvAmt += Val(DgGoodsDet(DgINVAMT.Name, i).Value)
        Next
        ' When per-row entry is on, the charge boxes are overwritten with the column sums. When it
        ' is off, the typed values stand, and TxtCTCharge adds the five boxes either way.
        If ChkInvEntry.Checked Then
            For i = 0 To DgGoodsDet.Rows.Count - 1
                AMT(2) += Val(DgGoodsDet(DgGCDAMT.Name, i).Value)
                AMT(3) += Val(DgGoodsDet(DgGRDAmt.Name, i).Value)
                AMT(4) += Val(DgGoodsDet(DgGRGAMT.Name, i).Value)
                AMT(5) += Val(DgGoodsDet(DgGBCAmt.Name, i).Value)
                AMT(6) += Val(DgGoodsDet(DgGComChrg.Name, i).Value)
            Next
            TxtCCDAmt.Text = AMT(2)
            TxtCRDAmt.Text = AMT(3)
            TxtCRGAmt.Text = AMT(4)
            TxtCBCAmt.Text = AMT(5)
            TxtCCCAmt.Text = AMT(6)
        End If
        TxtCTCharge.Text = TxtCCDAmt.Value + TxtCRDAmt.Value + TxtCRGAmt.Value + TxtCBCAmt.Value + TxtCCCAmt.Value
        TxtCCLRAmt.Text = AMT(1)
        Try
            If CinvAmt <> 0 Then
                ' Goods are prorated by the share of the invoice total being cleared. For example,
                ' goods 1000, clearance 600 and invoices 1200 give 500. With CinvAmt at 0 the
                ' previous value stays.
                TxtGoodsAMT.Text = Math.Round((AMT(9) * TxtCCLRAmt.Value) / CinvAmt, 0)
            End If
        Catch
        End Try
        ' Taxable is prorated goods minus charges; the remainder is the received amount minus the
        ' cleared amount.
        TxtCTaxable.Text = TxtGoodsAMT.Value - TxtCTCharge.Value
        txtTotRem.Text = TxtCRecAmt.Value - TxtCCLRAmt.Value
        ' Commission is recalculated only for a positive taxable value and a non-zero rate. For
        ' example, 5000 at 2 gives 100. A rate of 0 keeps the typed value, and a non-positive
        ' taxable value forces 0.
        If TxtCTaxable.Value > 0 Then
            If TxtCAgCommRt.Value <> 0 Then
                TxtCAgComm.Text = Math.Round((TxtCTaxable.Value * TxtCAgCommRt.Value / 100), 0)
            End If
        Else
            TxtCAgComm.Text = 0
        End If
    End Sub
    Private Sub ChkInvEntry_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkInvEntry.CheckedChanged
        ' The per-row charge and net columns appear only while per-row entry is on.
        DgGCDAMT.Visible = ChkInvEntry.Checked
        DgGRGAMT.Visible = ChkInvEntry.Checked
        DgGRDAmt.Visible = ChkInvEntry.Checked
        DgGBCAmt.Visible = ChkInvEntry.Checked
        DgGComChrg.Visible = ChkInvEntry.Checked
        DgGNetAmt.Visible = ChkInvEntry.Checked

        ' While the columns drive the totals, the matching boxes are disabled and greyed so they
        ' cannot be typed over.
        TxtCCDAmt.Enabled = Not ChkInvEntry.Checked
        TxtRGAMT.Enabled = Not ChkInvEntry.Checked
        TxtCRDAmt.Enabled = Not ChkInvEntry.Checked
        TxtCBCAmt.Enabled = Not ChkInvEntry.Checked
        TxtCCCAmt.Enabled = Not ChkInvEntry.Checked
        If ChkInvEntry.Checked Then
            TxtCCDAmt.BackColor = Color.Gainsboro
            TxtRGAMT.BackColor = Color.Gainsboro
            TxtCRDAmt.BackColor = Color.Gainsboro
            TxtCBCAmt.BackColor = Color.Gainsboro
            TxtCCCAmt.BackColor = Color.Gainsboro
        Else
            TxtCCDAmt.BackColor = Color.White
            TxtRGAMT.BackColor = Color.White
            TxtCRDAmt.BackColor = Color.White
            TxtCBCAmt.BackColor = Color.White
            TxtCCCAmt.BackColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Leaving any amount or commission box recomputes all totals.
    ''' </summary>
    Private Sub TxtCClrAmt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCCCAmt.Leave, _
        TxtCBCAmt.Leave, TxtCRDAmt.Leave, TxtCRGAmt.Leave, TxtCCDAmt.Leave, TxtCRecAmt.Leave, TxtCAgComm.Leave, TxtCAgCommRt.Leave
        CalInvTotal()
    End Sub
    Private Sub CboMonth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChkInvEntry.KeyDown, CboMonth.KeyDown, CboMode.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' A new month refills the IPAID grid.
    ''' </summary>
    Private Sub CboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged
        FillIPAIDGrid()
    End Sub
    Private Sub BtoRetGdDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtoRetGdDet.Click
        ' The returned-goods panel starts from the current returned-goods amount.
        TxtRGAMT.Text = TxtCRGAmt.Value
        PnlRetGoods.BringToFront()
        TxtRGLRNo.Focus()
    End Sub
    Private Sub BtnRGSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRGSave.Click
        ' Saving copies the panel amount back and recomputes, so charges and taxable reflect it.
        TxtCRGAmt.Text = TxtRGAMT.Value
        CalInvTotal()
        TxtCRDAmt.Focus()
    End Sub
    Private Sub BtnPrintInv_Click(sender As Object, e As EventArgs) Handles BtnPrintInv.Click
        ' The form itself is passed to ViewReport.
        Dim PRTNm As Integer = PRN_NEWINVCLR
        ViewReport(PRTNm, Me, True, False, False)
    End Sub
    ''' <summary>
    ''' Returns False only when nothing is printed; on success filestr holds the combined text.
    ''' </summary>
    Public Function PrintDetail() As Boolean
        Dim Prnt As String = ""
        Dim cntr As Integer = 0
        filestr = ""
        Dim i As Integer = 0
        For i = 0 To DGrdLst.RowCount - 1
            Try
                ' PAGEBREAK goes between consecutive marked invoices but never before the first;
                ' cntr only flags that one has been added.
                If CBool(DGrdLst.Item(DgMARK.Name, i).Value) = True Then
                    If cntr = 1 Then
                        Prnt += PAGEBREAK
                    End If
                    cntr = 1
                    Prnt += PrintInvoice(i)
                End If
            Catch ex As Exception
                ' A failing row shows its index in the caption, and the loop continues with the
                ' next row.
                MsgBox(Err.Description, MsgBoxStyle.Critical, "B#" & i)
            End Try
        Next
        ' With no marks, the current row is offered. Declining, or having no current row, clears
        ' filestr and returns False.
        If cntr = 0 Then
            If MsgBox("you have not selected any record !" & vbCrLf & "Do you wish to print current record ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes AndAlso DGrdLst.CurrentRow IsNot Nothing Then
                Prnt += PrintInvoice(DGrdLst.CurrentRow.Index)
            Else
                Prnt = ""
                filestr = ""
                Return False
            End If
        End If
        If PrintOpt.RdSpec.Checked And Prnt.Trim <> "" Then
            ' For the RdSpec option, the part of filestr from its "</body>" marker onward is
            ' appended after the joined invoices.
            Prnt = Prnt & vbCrLf & filestr.Substring(filestr.IndexOf("</body>"))
        End If
        filestr = Prnt
        Return True
    End Function
End Class
End Namespace
