' Handles the payment-detail and invoice panels of the CBook form. The run-key button records the
' payment and the chosen module flags, clears the checkboxes, and can move on to the next grid
' row. The pay-detail button copies the entry fields into the payment panel, and the back button
' returns to the entry panel. Group checkboxes enable their child options, and a shared colour
' field highlights whichever checkbox has focus. The pricing buttons pick a fixed amount from the
' ticked options and write it into an invoice amount box. Each of them, and leaving the editable
' amount boxes, then calls CalBillValue to recompute the bill.
Imports mySWTOOL.melraRel.ToolModule
Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    Private Sub btnGenRunkey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenRunkey.Click

        Dim xUpdtItemList(12) As Boolean
        ' The year is never below 2024, so an empty or non-numeric combo text (Val gives 0) still
        ' yields 2024.
        Dim xRLastYear As Integer = 2024

        xRLastYear = CInt(Val(cboCurrYear.Text))

        If xRLastYear < 2024 Then xRLastYear = 2024

        ' xNotUpdt is a form-level field. It is cleared and rebuilt here before the update calls
        ' below, with one letter for each visible panel whose checkbox is not ticked. Note that pR
        ' adds "G" and pX adds "a", not their own panel letters.
        xNotUpdt = ""
        ' Any error while reading the panels is swallowed, so xNotUpdt keeps the letters gathered
        ' up to that point and the save still goes ahead.
        Try
            If pE.Visible And rChkETax.Checked = False Then xNotUpdt += "E"
            If pT.Visible And rChkETds.Checked = False Then xNotUpdt += "T"
            If pA.Visible And rChkEAudit.Checked = False Then xNotUpdt += "A"
            If pS.Visible And rChkSTax.Checked = False Then xNotUpdt += "S"
            If pC.Visible And rChkEROC.Checked = False Then xNotUpdt += "C"
            If pR.Visible And rChkECma.Checked = False Then xNotUpdt += "G"
            If pX.Visible And rchkeXbrl.Checked = False Then xNotUpdt += "a"
            If pV.Visible And rChkEVat.Checked = False Then xNotUpdt += "V"

        Catch
        End Try

        UpdtCashPaymentDetails(CBookID, xRLastYear)
        UpdtDgRow(xCurrDGRunID, Nothing, xCurrDGRunID)

        ' The array is indexed by the AutoRunK constants and holds 13 slots (0 to 12). Unticked
        ' items stay False.
        If rChkETax.Checked Then xUpdtItemList(AutoRunK.R_EASYTAX) = True
        If rChkETds.Checked Then xUpdtItemList(AutoRunK.R_EASYTDS) = True
        If rChkEAudit.Checked Then xUpdtItemList(AutoRunK.R_EASYAUDIT) = True
        If rChkSTax.Checked Then xUpdtItemList(AutoRunK.R_EASYSERV) = True
        If rChkEROC.Checked Then xUpdtItemList(AutoRunK.R_EASYROC) = True
        If rChkECma.Checked Then xUpdtItemList(AutoRunK.R_EASYCMA) = True
        If rchkeXbrl.Checked Then xUpdtItemList(AutoRunK.R_EASYXBRL) = True

        If chkOCLR.Checked Then xUpdtItemList(AutoRunK.R_OFFICECLR) = True

        UpdtLoadKeyRecord(PartyID, xUpdtItemList, xRLastYear.ToString, xlblName.Text)
        ' The module checkboxes are cleared after the first save so the next record starts blank.
        ' The VAT box is handled separately below.
        rChkETax.Checked = False
        rChkETds.Checked = False
        rChkEAudit.Checked = False
        rChkSTax.Checked = False
        rChkEROC.Checked = False
        rChkECma.Checked = False
        rchkeXbrl.Checked = False

        ' The flag array is not reset, so this second call receives the flags set above along with
        ' the VAT flags.
        If rChkEVat.Checked Then
            xUpdtItemList(AutoRunK.R_EASYVAT) = True
            If chkVCLR.Checked Then xUpdtItemList(AutoRunK.R_VATCLR) = True
            UpdtLoadKeyRecord(PartyID, xUpdtItemList, xRLastYear.ToString, xlblName.Text)
        End If
        rChkEVat.Checked = False
        If RKeyFlag Then
            ' The form moves to the next row only if the current one is not the last. For example,
            ' with 5 rows, index 3 advances to 4, but index 4 stays put.
            If DGrdLst.RowCount - 1 <> xCurrDGRunID Then
                xCurrDGRunID += 1
                ShowRecord(xCurrDGRunID)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Swaps back to the entry panel and focuses Back when modifying an existing entry, or Save
    ''' when the entry is new.
    ''' </summary>
    Private Sub btnPayBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayBack.Click
        pnlPayType.Visible = False
        pnlEntrMain.Visible = True
        If ModifyFlag Then
            BtnBack.Focus()
        Else
            Btnsave.Focus()
        End If

    End Sub

    Private Sub btnPayDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayDetail.Click

        ' An account must be chosen first. Otherwise a message is shown and the panel does not
        ' open.
        If TxtParty.Text.Trim = "" Then
            MsgBox("PLEASE SELECT ACCOUNT !")
            Exit Sub
        End If

        ' City and area are looked up only for a saved party (PartyID > 0). Otherwise the labels
        ' are blanked so they do not show the previous party's values.
        If PartyID > 0 Then
            lblPCity.Text = GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True)
            lblPArea.Text = GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True)
        Else
            lblPCity.Text = ""
            lblPArea.Text = ""
        End If
        xlblDate.Text = DtDate.Text
        xlblChqNo.Text = TxtCHQNO.Text
        xlblAmount.Text = TxtAMOUNT.Text
        xlblName.Text = TxtParty.Text

        ' Line breaks in the remark become "-" so the text shows on one line in the label.
        lblRemarkOutside.Text = (TxtREMARK.Text.Replace(vbCrLf, "-"))

        pnlPayType.Visible = True
        pnlEntrMain.Visible = False
        ChkUpdt.Focus()

    End Sub

    ''' <summary>
    ''' Ticking the group box enables its child options, and unticking it disables them. The
    ''' ChkUpdt, ChkLan, ChkServ, chkDSC and ChkOther handlers below follow the same pattern for
    ''' their own controls.
    ''' </summary>
    Private Sub ChkInst_CheckedChanged(sender As Object, e As EventArgs) Handles ChkInst.CheckedChanged
        iChkETax.Enabled = ChkInst.Checked
        iChkETds.Enabled = ChkInst.Checked
        iChkEAudit.Enabled = ChkInst.Checked
        iChkSTax.Enabled = ChkInst.Checked
        iChkEROC.Enabled = ChkInst.Checked
        iChkECma.Enabled = ChkInst.Checked
        iChkEWealth.Enabled = ChkInst.Checked
        ichkeXbrl.Enabled = ChkInst.Checked
        iChkEVat.Enabled = ChkInst.Checked
        iChkeInv.Enabled = ChkInst.Checked
    End Sub

    Private Sub ChkUpdt_CheckedChanged(sender As Object, e As EventArgs) Handles ChkUpdt.CheckedChanged
        ChkETax.Enabled = ChkUpdt.Checked
        ChkETds.Enabled = ChkUpdt.Checked
        ChkEAudit.Enabled = ChkUpdt.Checked
        ChkSTax.Enabled = ChkUpdt.Checked
        ChkEROC.Enabled = ChkUpdt.Checked
        ChkECma.Enabled = ChkUpdt.Checked
        ChkEWealth.Enabled = ChkUpdt.Checked
        chkeXbrl.Enabled = ChkUpdt.Checked
        ChkEVat.Enabled = ChkUpdt.Checked
        ChkeInv.Enabled = ChkUpdt.Checked
    End Sub

    Private Sub ChkLan_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLan.CheckedChanged
        LchkEasyOffice.Enabled = ChkLan.Checked
        lchkEasyVAT.Enabled = ChkLan.Checked
        lchkeInvest.Enabled = ChkLan.Checked
        txtLANCount.Enabled = ChkLan.Checked
    End Sub

    Private Sub ChkServ_CheckedChanged(sender As Object, e As EventArgs) Handles ChkServ.CheckedChanged
        SchkEasyOffice.Enabled = ChkServ.Checked
        SchkEasyVAT.Enabled = ChkServ.Checked
        SchkeInvest.Enabled = ChkServ.Checked
        cmbServiceType.Enabled = ChkServ.Checked
    End Sub


    Private Sub chkDSC_CheckedChanged(sender As Object, e As EventArgs) Handles chkDSC.CheckedChanged
        txtDSCQty.Enabled = chkDSC.Checked
    End Sub

    Private Sub ChkOther_CheckedChanged(sender As Object, e As EventArgs) Handles ChkOther.CheckedChanged
        oPaymentType.Enabled = ChkOther.Checked
    End Sub

    Private Sub chkDSC_LostFocus(sender As Object, e As EventArgs) Handles chkDSC.LostFocus, SchkeInvest.LostFocus, SchkEasyVAT.LostFocus, SchkEasyOffice.LostFocus, lchkeInvest.LostFocus, lchkEasyVAT.LostFocus, LchkEasyOffice.LostFocus, ichkeXbrl.LostFocus, iChkECma.LostFocus, iChkEROC.LostFocus, iChkeInv.LostFocus, iChkSTax.LostFocus, iChkEWealth.LostFocus, iChkEAudit.LostFocus, iChkETds.LostFocus, iChkEVat.LostFocus, iChkETax.LostFocus, chkeXbrl.LostFocus, ChkOther.LostFocus, ChkUpdt.LostFocus, ChkInst.LostFocus, ChkServ.LostFocus, ChkLan.LostFocus, ChkECma.LostFocus, ChkEROC.LostFocus, ChkeInv.LostFocus, ChkSTax.LostFocus, ChkEWealth.LostFocus, ChkEAudit.LostFocus, ChkETds.LostFocus, ChkEVat.LostFocus, ChkETax.LostFocus
        '---| WHEN FOCUS CHANGED |---
        sender.BackColor = OrgBackColor
    End Sub

    ''' <summary>
    ''' One OrgBackColor field serves every checkbox, because only one control holds focus at a
    ''' time. The colour is saved only if it is not already the highlight, so focusing the same
    ''' control twice does not store LightCoral as its original colour.
    ''' </summary>
    Private Sub ChkEAudit_GotFocus(sender As Object, e As EventArgs) Handles chkDSC.GotFocus, SchkeInvest.GotFocus, SchkEasyVAT.GotFocus, SchkEasyOffice.GotFocus, lchkeInvest.GotFocus, lchkEasyVAT.GotFocus, LchkEasyOffice.GotFocus, ichkeXbrl.GotFocus, iChkECma.GotFocus, iChkEROC.GotFocus, iChkeInv.GotFocus, iChkSTax.GotFocus, iChkEWealth.GotFocus, iChkEAudit.GotFocus, iChkETds.GotFocus, iChkEVat.GotFocus, iChkETax.GotFocus, chkeXbrl.GotFocus, ChkOther.GotFocus, ChkUpdt.GotFocus, ChkInst.GotFocus, ChkServ.GotFocus, ChkLan.GotFocus, ChkECma.GotFocus, ChkEROC.GotFocus, ChkeInv.GotFocus, ChkSTax.GotFocus, ChkEWealth.GotFocus, ChkEAudit.GotFocus, ChkETds.GotFocus, ChkEVat.GotFocus, ChkETax.GotFocus
        If sender.BackColor <> Color.LightCoral Then OrgBackColor = sender.BackColor
        sender.BackColor = Color.LightCoral

    End Sub

    Private Sub btnGenInvoice_Click(sender As Object, e As EventArgs) Handles btnGenInvoice.Click
        ' The payment panel is disabled rather than hidden, so the invoice panel is brought to the
        ' front over it.
        pnlPayType.Enabled = False
        pnlInvoice.Visible = True
        pnlInvoice.Enabled = True
        pnlInvoice.BringToFront()
        ' An empty date, or a masked box showing only its placeholder, defaults to the entry date.
        If InvoiceDate.Text = "" Or InvoiceDate.Text = "__/__/____" Then InvoiceDate.Text = DtDate.Text
    End Sub

    ''' <summary>
    ''' Leaving any editable amount box recomputes the bill. txtAmt5 and txtAmt6 are filled by their
    ''' buttons, which call CalBillValue themselves.
    ''' </summary>
    Private Sub txtAmt1_LostFocus(sender As Object, e As EventArgs) Handles txtAmt4.LostFocus, txtAmt3.LostFocus, txtTaxAmt2.LostFocus, txtAmt2.LostFocus, txtTaxAmt1.LostFocus, txtAmt1.LostFocus
        CalBillValue()
    End Sub


    Function GetST_VAT_TaxVal(ByVal xAmt As Double, ByVal PState As String) As Double
        Dim xTotIGST As Double
        Dim xCGST As Double
        Dim xTSHECESS As Double
        Dim xSGST As Double
        Dim xIGST As Double


        xTotIGST = 0

        ' A company flagged "X" or "Y" at CREGCOMPOSITE adds no tax, so all parts stay 0 and the
        ' function returns 0.
        If CompArr(CREGCOMPOSITE) = "X" Or CompArr(CREGCOMPOSITE) = "Y" Then
        Else 'IF NOT COMPOSITE COMPANY THEN

            xIGST = ConvTextToDecimal(xAmt * 18 / 100, 2, False, False)

            ' For Gujarat the tax is split into two 9% parts. Otherwise the full 18% goes into one
            ' part. For example, an amount of 1000 gives 90 in txtStax and 90 in txtSCess for
            ' Gujarat, or 180 in txtSShe for any other state. The return value is 180 in both
            ' cases.
            If PState.ToString.Trim.ToUpper = "GUJARAT" Then
                xSGST = ConvTextToDecimal(xAmt * 9 / 100, 2, False, False)
                xCGST = ConvTextToDecimal(xAmt * 9 / 100, 2, False, False)
            Else
                xTSHECESS = xIGST
            End If

        End If

        xTotIGST = xAmt + xSGST + xCGST + xTSHECESS
        txtStax.Text = xSGST
        txtSCess.Text = xCGST
        txtSShe.Text = xTSHECESS
        txtVat.Text = 0
        txtAVat.Text = 0

        GetST_VAT_TaxVal = xSGST + xCGST + xTSHECESS

    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim xAmt As Double = 0
        Dim xC1 As Boolean = ChkETax.Checked
        Dim xC2 As Boolean = ChkETds.Checked
        Dim xC3 As Boolean = ChkEAudit.Checked
        Dim xC4 As Boolean = ChkSTax.Checked
        Dim xC5 As Boolean = ChkECma.Checked
        Dim xC6 As Boolean = ChkEROC.Checked
        Dim xC7 As Boolean = chkeXbrl.Checked
        Dim xC10 As Boolean = ChkEVat.Checked
        xCatStr = ""
        ' Only the E, T, A and C boxes (xC1, xC2, xC3, xC5) take part in the price. The first
        ' matching branch wins, so fuller bundles are tested first. For example, E, T and A ticked
        ' without C skips the first two tests and gives 4900 "E+T+A". With nothing matching, the
        ' amount is 0 and the category is empty.
        If xC1 And xC2 And xC3 And xC5 Then
            xAmt = 5400 : xCatStr = "E+T+A+C"
        ElseIf xC1 And xC2 And xC5 Then
            xAmt = 4900 : xCatStr = "E+T+C"
        ElseIf xC1 And xC2 And xC3 Then
            xAmt = 4900 : xCatStr = "E+T+A"

        ElseIf xC1 And xC2 Then
            xAmt = 4400 : xCatStr = "E+T"
        ElseIf xC1 And xC3 Then
            xAmt = 4400 : xCatStr = "E+A"
        ElseIf xC2 And xC3 Then
            xAmt = 4400 : xCatStr = "T+A"

        ElseIf xC1 And xC5 Then
            xAmt = 3900 : xCatStr = "E+C"
        ElseIf xC2 And xC5 Then
            xAmt = 3900 : xCatStr = "T+C"

        ElseIf xC3 And xC5 Then
            xAmt = 3900 : xCatStr = "A+C"

        ElseIf xC1 Then
            xAmt = 2900 : xCatStr = "EASYTAX"
        ElseIf xC2 Then
            xAmt = 2900 : xCatStr = "ETDS"
        ElseIf xC3 Then
            xAmt = 2900 : xCatStr = "EASYAUDIT"
        ElseIf xC5 Then
            xAmt = 1000 : xCatStr = "EASYCMA"
        End If

        txtAmt1.Text = xAmt
        txtGCat1.Text = xCatStr
        CalBillValue()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim xAmt As Double = 0
        Dim xC1 As Boolean = iChkETax.Checked
        Dim xC2 As Boolean = iChkETds.Checked
        Dim xC3 As Boolean = iChkEAudit.Checked
        Dim xC4 As Boolean = iChkSTax.Checked
        Dim xC5 As Boolean = iChkECma.Checked
        Dim xC6 As Boolean = iChkEROC.Checked
        Dim xC7 As Boolean = ichkeXbrl.Checked
        Dim xC10 As Boolean = iChkEVat.Checked
        xCatStr = ""

        ' The radio buttons choose the price table. Light and Popular price only the bundles
        ' listed, so a single module under Light gives 0. In the default table, S is tested before
        ' A, so ticking only S and A yields "EASYSERV". Only txtAmt2 is written, and the category
        ' text stays in xCatStr.
        If rdEOLight.Checked Then
            If xC1 And xC2 And xC3 And xC5 Then
                xAmt = 5900 : xCatStr = "LIGHT (E+T+A+C)"
            ElseIf xC1 And xC2 And xC3 And Not xC5 Then
                xAmt = 4900 : xCatStr = "LIGHT (E+T+A)"
            ElseIf xC2 And xC3 And xC5 Then
                xAmt = 4900 : xCatStr = "LIGHT (T+A+C)"
            ElseIf xC1 And xC2 Then
                xAmt = 3500 : xCatStr = "LIGHT (E+T)"
            End If

        ElseIf rdEOPopular.Checked Then
            If xC1 And xC2 And xC3 And xC5 Then
                xAmt = 7900 : xCatStr = "POPULAR (E+T+A+C)"
            ElseIf xC1 And xC2 And xC3 Then
                xAmt = 5900 : xCatStr = "E+T+A"
            End If

        Else
            If xC1 And xC2 And xC3 And xC5 Then
                xAmt = 9900 : xCatStr = "E+T+A+C"
            ElseIf xC1 And xC2 And xC3 Then
                xAmt = 7900 : xCatStr = "E+T+A"
            ElseIf xC1 And xC2 And xC5 Then
                xAmt = 7900 : xCatStr = "E+T+C"
            ElseIf xC2 And xC3 And xC5 Then
                xAmt = 7900 : xCatStr = "T+A+C"
            ElseIf xC1 And xC2 Then
                xAmt = 4900 : xCatStr = "EASYTAX + ETDSR"
            ElseIf xC1 And xC3 Then
                xAmt = 4900 : xCatStr = "EASYTAX + AUDIT"
            ElseIf xC1 Then
                xAmt = 3900 : xCatStr = "EASYTAX"
            ElseIf xC2 Then
                xAmt = 3900 : xCatStr = "ETDS"
            ElseIf xC4 Then
                xAmt = 3900 : xCatStr = "EASYSERV"
            ElseIf xC3 Then
                xAmt = 3900 : xCatStr = "EASYAUDIT"
            ElseIf xC5 Then
                xAmt = 2900 : xCatStr = "EASYCMA"
            End If
        End If

        txtAmt2.Text = xAmt
        CalBillValue()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' The LAN charge is 750 per count. For example, a count of 4 gives 3000.
        txtAmt5.Text = txtLANCount.Value * 750
        CalBillValue()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim xAmt As Double = 0
        ' The VAT line is a flat 1000 when ChkEVat is ticked, and 0 otherwise.
        If ChkEVat.Checked Then
            xAmt = 1000
        End If
        txtAmt6.Text = xAmt
        CalBillValue()

    End Sub


End Class
End Namespace
