Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    Private Sub btnSaveInvData_Click(sender As Object, e As EventArgs) Handles btnSaveInvData.Click
        Try
            If txtAmt1.Value > 0 Then
                GoodsID1 = TxtGoodsNm1.HelpValues(6)
            Else
                GoodsID1 = 0
            End If

            If txtAmt2.Value > 0 Then
                GoodsID2 = TxtGoodsNm2.HelpValues(6)
            Else
                GoodsID2 = 0
            End If

            If txtAmt3.Value > 0 Then
                GoodsID3 = TxtGoodsNm3.HelpValues(6)
            Else
                GoodsID3 = 0
            End If

            If txtAmt4.Value > 0 Then
                GoodsID4 = TxtGoodsNm4.HelpValues(6)
            Else
                GoodsID4 = 0
            End If

            If txtAmt5.Value > 0 Then
                GoodsID5 = TxtGoodsNm5.HelpValues(6)
            Else
                GoodsID5 = 0
            End If

            If txtAmt6.Value > 0 Then
                GoodsID6 = TxtGoodsNm6.HelpValues(6)
            Else
                GoodsID6 = 0
            End If

            If txtAmt7.Value > 0 Then
                GoodsID7 = TxtGoodsNm7.HelpValues(6)
            Else
                GoodsID7 = 0
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        Tool.DBQuery(Tool.structY.Con,
                     "UPDATE BBook SET " &
                     "[GOODSID1] = " & GoodsID1 &
                     ",[GOODSID2] = " & GoodsID2 &
                     ",[GOODSID3] = " & GoodsID3 &
                     ",[GOODSID4] = " & GoodsID4 &
                     ",[GOODSID5] = " & GoodsID5 &
                     ",[GOODSID6] = " & GoodsID6 &
                     ",[GCAT1] = " & txtGCat1.Value &
                     ",[GCAT2] = " & txtGCat2.Value &
                     ",[GCAT3] = " & txtGCat3.Value &
                     ",[GCAT4] = " & txtGCat4.Value &
                     ",[GCAT5] = " & txtGCat5.Value &
                     ",[GCAT6] = " & txtGCat6.Value &
                     ",[GAMT1] = " & txtAmt1.Value &
                     ",[GAMT2] = " & txtAmt2.Value &
                     ",[GAMT3] = " & txtAmt3.Value &
                     ",[GAMT4] = " & txtAmt4.Value &
                     ",[GAMT5] = " & txtAmt5.Value &
                     ",[GAMT6] = " & txtAmt6.Value &
                     ",[GTAXAMT1] = " & txtTaxAmt1.Value &
                     ",[GTAXAMT2] = " & txtTaxAmt2.Value &
                     ",[GTAXAMT3] = " & txtTaxAmt3.Value &
                     ",[GTAXAMT4] = " & txtTaxAmt4.Value &
                     ",[GTAXAMT5] = " & txtTaxAmt5.Value &
                     ",[GTAXAMT6] = " & txtTaxAmt6.Value &
                     ",[GTOTAMT1] = " & txtTotAmt1.Value &
                     ",[GTOTAMT2] = " & txtTotAmt2.Value &
                     ",[GTOTAMT3] = " & txtTotAmt3.Value &
                     ",[GTOTAMT4] = " & txtTotAmt4.Value &
                     ",[GTOTAMT5] = " & txtTotAmt5.Value &
                     ",[GTOTAMT6] = " & txtTotAmt6.Value &
                     ",[GGROSS] = " & txtGross.Value &
                     ",[GDISC] = " & txtDiscount.Value &
                     ",[GLESS] = " & txtGLess.Value &
                     ",[GADD] = " & txtGAdd.Value &
                     ",[GRNDOFF] = " & txtRndOff.Value &
                     ",[GNETAMT] = " & txtNet.Value &
                     ",[ADISC] = " & txtAfterDisc.Value &
                     ",[TOTTAX] = " & txtTotTax.Value &
                     ",[STAX] = " & txtStax.Value &
                     ",[SECESS] = " & txtSCess.Value &
                     ",[SSHE] = " & txtSShe.Value &
                     ",[VAT] = " & txtVat.Value &
                     ",[AVAT] = " & txtAVat.Value &
                     ",[ISBILLGEN] = " & IIf(chkInvPrepare.Checked, 1, 0) &
                     " WHERE [SRNO] = " & BBookID, True, True, "")

        Tool.DBQuery(Tool.structY.Con,
                 "UPDATE BBook SET " &
                 "[RNDTYPE] = " & cboRndType.SelectedIndex &
                 " WHERE [SRNO] = " & BBookID, True, True, "")

        Tool.DBQuery(Tool.structY.Con,
                     "UPDATE BBook SET " &
                     "[BILLVERIFY] = " & IIf(chkBillVerify.Checked, 1, 0) &
                     " WHERE [SRNO] = " & BBookID, True, True, "")

        Tool.DBQuery(Tool.structY.Con,
             "UPDATE BBook SET " &
             "[BILLDATE] = " & InvoiceDate.SetDateInSaveFormat() &
             " WHERE [SRNO] = " & BBookID, True, True, "")

        Tool.DBQuery(Tool.structY.Con,
                     "UPDATE BBook SET " &
                     "[GOODSID7] = " & GoodsID7 &
                     ",[GCAT7] = " & txtGCat7.Value &
                     ",[GQTY7] = " & txtQty7.Value &
                     ",[GRATE7] = " & txtRate7.Value &
                     ",[GAMT7] = " & txtAmt7.Value &
                     ",[GTAXAMT7] = " & txtTaxAmt7.Value &
                     ",[GTOTAMT7] = " & txtTotAmt7.Value &
                     " WHERE [SRNO] = " & BBookID, True, True, "")

    End Sub

    Private Sub btnExitInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitInvoice.Click
        If btnSaveInvData.Enabled Then
            If MsgBox("Would you like to Save Invoice Data ?", vbYesNo) = vbYes Then
                btnSaveInvData_Click(sender, e)
            End If
        End If
        Tool.DBQuery(Tool.structY.Con,
                     "UPDATE BBook SET " &
                     "[BILLVERIFY] = " & IIf(chkBillVerify.Checked, 1, 0) &
                     " WHERE [SRNO] = " & BBookID, True, True, "")
        Try
            DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgBillVerify.Name).Value = IIf(chkBillVerify.Checked, 1, 0)
            Try
                DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgBillNo.Name).Value = Tool.GetValue(Tool.structY.Con, "SELECT [BILLNO] FROM BBook WHERE [SRNO] = " & BBookID, False)
            Catch ex As Exception

            End Try
            SetGridColor(DGrdLst.CurrentRow.Index)
        Catch ex As Exception
        End Try
        pnlInvoice.Visible = False
        pnlPayType.Enabled = True
        pnlPayType.Focus()
    End Sub

    Private Sub btnGenInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenInvoice.Click
        pnlPayType.Enabled = False
        pnlInvoice.Visible = True
        pnlInvoice.Enabled = True
        pnlInvoice.BringToFront()

        If InvoiceDate.Text = "" Or InvoiceDate.Text = "__/__/____" Then
            InvoiceDate.Text = DtDate.Text
        End If

        TxtGoodsNm1.Focus()

    End Sub

    Private Sub txtAmt1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmt1.LostFocus
        CalBillValue()
    End Sub

    Private Sub CalBillValue()
        Dim PState As String = Tool.GetValue(Tool.structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & PartyID, True)

        txtTaxAmt1.Text = GetST_VAT_TaxVal(txtAmt1.Value, PState)
        txtTaxAmt2.Text = GetST_VAT_TaxVal(txtAmt2.Value, PState)
        txtTaxAmt3.Text = GetST_VAT_TaxVal(txtAmt3.Value, PState)
        txtTaxAmt4.Text = GetST_VAT_TaxVal(txtAmt4.Value, PState)
        txtTaxAmt5.Text = GetST_VAT_TaxVal(txtAmt5.Value, PState)
        txtTaxAmt6.Text = GetST_VAT_TaxVal(txtAmt6.Value, PState)
        txtTaxAmt7.Text = GetST_VAT_TaxVal(txtAmt7.Value, PState)

        txtGross.Text = txtAmt1.Value + txtAmt2.Value + txtAmt3.Value + txtAmt4.Value + txtAmt5.Value + txtAmt6.Value + txtAmt7.Value
        txtAfterDisc.Text = txtGross.Value - txtDiscount.Value

        txtTotTax.Text = GetST_VAT_TaxVal(txtAfterDisc.Value, PState)

        If cboRndType.SelectedIndex <> 0 Then
            Dim TAmt As Double = txtAfterDisc.Value + txtTotTax.Value - txtGLess.Value + txtGAdd.Value
            txtRndOff.Text = ConvTextToDecimal(CalRndOffVal(TAmt, cboRndType.SelectedIndex), txtRndOff.DecimalsPlaces, False, False)

        End If

        txtNet.Text = txtAfterDisc.Value + txtTotTax.Value - txtGLess.Value + txtGAdd.Value + txtRndOff.Value

    End Sub

    Public Function GetST_VAT_TaxVal(ByVal xAmt As Double, ByVal PState As String) As Double
        GetST_VAT_TaxVal = 0
        Dim STax As Double = 0
        Dim SEcess As Double = 0
        Dim SSheCess As Double = 0
        Dim VatAmt As Double = 0
        Dim TaxableAmt As Double = 0

        If (Tool.CompArr(Tool.CREGCOMPOSITE) = "X" Or Tool.CompArr(Tool.CREGCOMPOSITE) = "Y") Then

        Else
            STax = ConvTextToDecimal(xAmt * 18 / 100, 2, False, False)
            If PState.ToString.Trim.ToUpper = "GUJARAT" Then
                SEcess = ConvTextToDecimal(xAmt * 9 / 100, 2, False, False)
                SSheCess = ConvTextToDecimal(xAmt * 9 / 100, 2, False, False)
            Else
                VatAmt = STax
            End If

        End If

        TaxableAmt = xAmt + SEcess + SSheCess + VatAmt
        txtStax.Text = SEcess
        txtSCess.Text = SSheCess
        txtSShe.Text = VatAmt
        txtVat.Text = 0
        txtAVat.Text = 0

        GetST_VAT_TaxVal = SEcess + SSheCess + VatAmt

    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Amt As Double = 0
        Dim xChkETax As Boolean = ChkETax.Checked
        Dim xChkETDS As Boolean = ChkETds.Checked
        Dim xChkEAudit As Boolean = ChkEAudit.Checked
        Dim xChkSTax As Boolean = ChkSTax.Checked
        Dim xChkECMA As Boolean = ChkECma.Checked
        Dim xChkEROC As Boolean = ChkEROC.Checked
        Dim xchkeXbrl As Boolean = chkeXbrl.Checked
        Dim xChkEVAT As Boolean = ChkEVat.Checked

        xCatStr = ""

        If xChkETax And xChkETDS And xChkEAudit And xChkECMA Then
            Amt = 5400
            xCatStr = "E+T+A+C"
        ElseIf xChkETax And xChkETDS And xChkECMA Then
            Amt = 4900
            xCatStr = "E+T+C"
        ElseIf xChkETax And xChkETDS And xChkEAudit Then
            Amt = 4900
            xCatStr = "E+T+A"
        ElseIf xChkETax And xChkETDS Then
            Amt = 4400
            xCatStr = "E+T"
        ElseIf xChkETax And xChkEAudit Then
            Amt = 4400
            xCatStr = "E+A"
        ElseIf xChkETDS And xChkEAudit Then
            Amt = 4400
            xCatStr = "T+A"
        ElseIf xChkETax And xChkECMA Then
            Amt = 3900
            xCatStr = "E+C"
        ElseIf xChkETDS And xChkECMA Then
            Amt = 3900
            xCatStr = "T+C"
        ElseIf xChkEAudit And xChkECMA Then
            Amt = 3900
            xCatStr = "A+C"

            ''SingleModule
        ElseIf xChkETax Then
            Amt = 2900
            xCatStr = "EASYTAX"
        ElseIf xChkETDS Then
            Amt = 2900
            xCatStr = "ETDS"
        ElseIf xChkEAudit Then
            Amt = 2900
            xCatStr = "EASYAUDIT"
        ElseIf xChkECMA Then
            Amt = 1000
            xCatStr = "EASYCMA"

        End If

        txtAmt1.Text = Amt
        txtGCat1.Text = xCatStr
        CalBillValue()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim Amt As Double = 0
        Dim xChkETax As Boolean = iChkETax.Checked
        Dim xChkETDS As Boolean = iChkETds.Checked
        Dim xChkEAudit As Boolean = iChkEAudit.Checked
        Dim xChkSTax As Boolean = iChkSTax.Checked
        Dim xChkECMA As Boolean = iChkECma.Checked
        Dim xChkEROC As Boolean = iChkEROC.Checked
        Dim xchkeXbrl As Boolean = ichkeXbrl.Checked
        Dim xChkEVAT As Boolean = iChkEVat.Checked

        xCatStr = ""

        If rdEOLight.Checked Then
            If xChkETax And xChkETDS And xChkEAudit And xChkECMA Then
                Amt = 5900
                xCatStr = "LIGHT (E+T+A+C)"
            ElseIf xChkETax And xChkETDS And xChkEAudit And Not xChkECMA Then
                Amt = 4900
                xCatStr = "LIGHT (E+T+A)"
            ElseIf xChkETDS And xChkEAudit And xChkECMA Then
                Amt = 4900
                xCatStr = "LIGHT (T+A+C)"
            ElseIf xChkETax And xChkETDS Then
                Amt = 3500
                xCatStr = "LIGHT (E+T)"
            End If
        ElseIf rdEOPopular.Checked Then
            If xChkETax And xChkETDS And xChkEAudit And xChkECMA Then
                Amt = 7900
                xCatStr = "POPULAR (E+T+A+C)"
            ElseIf xChkETax And xChkETDS And xChkEAudit Then
                Amt = 5900
                xCatStr = "E+T+A"
            End If
        Else
            If xChkETax And xChkETDS And xChkEAudit And xChkECMA Then
                Amt = 9900
                xCatStr = "E+T+A+C"
            ElseIf xChkETax And xChkETDS And xChkEAudit Then
                Amt = 7900
                xCatStr = "E+T+A"
            ElseIf xChkETax And xChkETDS And xChkECMA Then
                Amt = 7900
                xCatStr = "E+T+C"
            ElseIf xChkETDS And xChkEAudit And xChkECMA Then
                Amt = 7900
                xCatStr = "T+A+C"
            ElseIf xChkETax And xChkETDS Then
                Amt = 4900
                xCatStr = "EASYTAX + ETDSR"
            ElseIf xChkETax And xChkEAudit Then
                Amt = 4900
                xCatStr = "EASYTAX + AUDIT"
            ElseIf xChkETax Then
                Amt = 3900
                xCatStr = "EASYTAX"
            ElseIf xChkETDS Then
                Amt = 3900
                xCatStr = "ETDS"
            ElseIf xChkSTax Then
                Amt = 3900
                xCatStr = "EASYSERV"
            ElseIf xChkEAudit Then
                Amt = 3900
                xCatStr = "EASYAUDIT"
            ElseIf xChkECMA Then
                Amt = 2900
                xCatStr = "EASYCMA"
            End If
        End If
        txtAmt2.Text = Amt
        txtGCat2.Text = xCatStr
        CalBillValue()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        txtAmt5.Text = txtLANCount.Value * 750
        CalBillValue()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Amt As Double = 0
        If ChkEVat.Checked Then
            Amt = 1000
        End If
        txtAmt6.Text = Amt
        CalBillValue()
    End Sub

End Class
End Namespace
