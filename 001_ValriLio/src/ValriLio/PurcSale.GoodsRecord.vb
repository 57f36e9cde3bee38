' Loads a goods line picked in DgGoodsDet into the entry boxes and the per-line tax panel, and
' rebuilds the tax rates whenever the bill type or tax combo changes. ShowGoodRecord copies the
' grid cells, then reads the matching row through Gcmdstr and SRNO to fill the tax fields. Both
' ShowGoodRecord and the bill-type handler finish with CalcTotGoodsAmt, so totals follow whatever
' is shown. Enter in the grid passes to btnGMod_Click, and CboCH_BILL turns the goods panel on or
' off.
Imports System.Data.OleDb
Imports myGTOOL.BOTAXES
Namespace ValriLio
Partial Public Class PurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If the grid has no current row, the first CurrentRow access throws, and the Catch shows the
    ''' error instead of loading anything.
    ''' </summary>
    Private Sub ShowGoodRecord()
        Dim cmd As OleDbCommand = Nothing
        Dim da As OleDbDataReader = Nothing
        Try
            GDetTabID = DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value
            GoodsID = DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value
            TxtGoodsNm.SetHelpValue(DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value)

            TxtQTY.Text = DgGoodsDet.CurrentRow.Cells(DgQTY.Name).Value
            TxtRATE.Text = DgGoodsDet.CurrentRow.Cells(DgRATE.Name).Value
            ' The amount is recomputed from quantity times rate rather than read from the grid,
            ' rounded to 2 places: 2.5 × 10.333 = 25.8325 gives 25.83.
            TxtGAMOUNT.Text = Math.Round(TxtQTY.Value() * TxtRATE.Value(), 2)
            TxtGL.Text = DgGoodsDet.CurrentRow.Cells(DgGL.Name).Value
            TxtGB.Text = DgGoodsDet.CurrentRow.Cells(DgGB.Name).Value
            TxtGH.Text = DgGoodsDet.CurrentRow.Cells(DgGH.Name).Value
            TxtGRATE.Text = DgGoodsDet.CurrentRow.Cells(DgGRATE.Name).Value
            TxtGDISC.Text = DgGoodsDet.CurrentRow.Cells(DgGDISC.Name).Value
            TxtGRemark.Text = DgGoodsDet.CurrentRow.Cells(DgGREMARK.Name).Value
            TxtCATEGORY.Text = DgGoodsDet.CurrentRow.Cells(DgCATEGORY.Name).Value
            ' The grid row's SRNO is appended with " AND", so Gcmdstr must already contain a WHERE
            ' condition.
            cmd = New OleDbCommand(Gcmdstr & " AND SRNO = " & GDetTabID, structY.Con)
            da = cmd.ExecuteReader()
            ' Read runs before the HasRows check; when no row matches, the tax fields keep their
            ' earlier values.
            da.Read()
            If da.HasRows Then
                ' Stored BTYPE and Taxes are one-based and combo indexes are zero-based, so BTYPE
                ' 2 selects index 1. Changing the index can fire CboBTYPE1_SelectedIndexChanged,
                ' which zeroes the tax fields and loads defaults. The stored values assigned after
                ' it therefore win.
                CboBTYPE1.SelectedIndex = da("BTYPE") - 1
                CboTAXES1.SelectedIndex = da("Taxes") - 1
                TxtLSTP1.Text = da("LstP")
                TxtLSTA1.Text = da("LstA")

                TxtEXCISEP1.Text = da("ExciseP")
                TxtEXCISEA1.Text = da("ExciseA")

                TxtSHEP1.Text = da("S1")
                TxtSHEA1.Text = da("S2")
                TxtSTP1.Text = da("S3")
                TxtSTA1.Text = da("S4")
                TxtSEP1.Text = da("S5")
                TxtSEA1.Text = da("S6")
                TxtSBCRt1.Text = da("S7")
                TxtSBC1.Text = da("S8")

                TxtAmtTax1.Text = da("AMTWITHTAX")

                txtKCRt1.Text = da("S9")
                txtKC1.Text = da("S10")
            End If
            ' Totals are recalculated only after every field has been loaded.
            CalcTotGoodsAmt()
            cmd.Dispose()
            da.Close()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            ' DisposeCmd releases the command and reader here, since the normal cleanup above is
            ' skipped when an exception occurs.
            DisposeCmd(cmd, da, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Enter edits the current line only when rows exist and BtnGMod is enabled. Marking the key
    ''' handled keeps the grid from handling Enter itself.
    ''' </summary>
    Private Sub DgGoodsDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgGoodsDet.KeyDown
        If DgGoodsDet.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If BtnGMod.Enabled Then
                    e.Handled = True
                    btnGMod_Click(sender, e)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 0 disables and unchecks the goods section. Any other index checks and enables it.
    ''' </summary>
    Private Sub CboCH_BILL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboCH_BILL.SelectedIndexChanged
        If CboCH_BILL.SelectedIndex = 0 Then
            PnlGoodGrid.Enabled = False
            ChkGoods.Enabled = False
            ChkGoods.Checked = False
        Else
            ChkGoods.Checked = True
            PnlGoodGrid.Enabled = True
            ChkGoods.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles both combos and does nothing unless ChkBillType is checked. The sales bill-type list
    ''' has one extra entry, so every threshold shifts by 1 for sales. For example, the service-tax
    ''' panel shows from index 3 on purchases and from index 4 on sales.
    ''' </summary>
    Private Sub CboBTYPE1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboBTYPE1.SelectedIndexChanged, CboTAXES1.SelectedIndexChanged
        If ChkBillType.Checked = True Then

            Dim vVal As Boolean = False
            vVal = IIf(Me.CboBTYPE1.SelectedIndex >= 3 + IIf(OptionFlag = Transactions.T_SALES, 1, 0), True, False)
            Me.PnlServTax1.Visible = vVal

            ' Index 2, or 5 (6 on sales), labels the rates as CST; every other index labels them
            ' as VAT.
            LblLSTP1.Text = IIf(CboBTYPE1.SelectedIndex = 2 Or CboBTYPE1.SelectedIndex = 5 + IIf(OptionFlag = Transactions.T_SALES, 1, 0), "Cst @", "Vat @")
            LblEXCISEP1.Text = "Add. " & IIf(CboBTYPE1.SelectedIndex = 2 Or CboBTYPE1.SelectedIndex = 5 + IIf(OptionFlag = Transactions.T_SALES, 1, 0), "Cst @", "Vat @")

            If CboBTYPE1.SelectedIndex = 0 Then
                PnlLstTax1.Visible = False
            Else
                PnlLstTax1.Visible = True
            End If
            ' Every rate and amount is cleared before the defaults load, so a type switch never
            ' carries values over from the previous type.
            TxtLSTP1.Text = 0.0
            TxtEXCISEP1.Text = 0.0
            TxtSHEP1.Text = 0.0
            TxtLSTA1.Text = 0.0
            TxtEXCISEA1.Text = 0.0
            TxtSHEA1.Text = 0.0
            TxtSTP1.Text = 0.0
            TxtSEP1.Text = 0.0
            TxtSTA1.Text = 0.0
            TxtSEA1.Text = 0.0
            TxtSBC1.Text = 0.0
            TxtSBCRt1.Text = 0.0
            txtKC1.Text = 0.0
            txtKCRt1.Text = 0.0
            If CboBTYPE1.SelectedIndex > 0 Then
                If TxtLSTP1.Visible Then
                    If CboBTYPE1.SelectedIndex = 1 Or CboBTYPE1.SelectedIndex = 4 + IIf(OptionFlag = Transactions.T_SALES, 1, 0) Then
                        ' The goods SRNO is the last HelpValues entry. Index 1, or 4 (5 on sales),
                        ' takes the VAT rate, and a zero result falls back to the SetupArr
                        ' default.
                        TxtLSTP1.Text = Val(GetValue(structC.Con, "SELECT VATPERC FROM GOODS WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), True))
                        If TxtLSTP1.Value = 0 Then TxtLSTP1.Text = SetupArr(SVATPERC)
                    ElseIf CboBTYPE1.SelectedIndex = 2 Or CboBTYPE1.SelectedIndex = 5 + IIf(OptionFlag = Transactions.T_SALES, 1, 0) Then
                        TxtLSTP1.Text = Val(GetValue(structC.Con, "SELECT CSTPERC FROM GOODS WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), True))
                        If TxtLSTP1.Value = 0 Then TxtLSTP1.Text = SetupArr(SCSTPERC)
                    End If
                End If
                If TxtEXCISEP1.Visible Then
                    If CboBTYPE1.SelectedIndex = 1 Or CboBTYPE1.SelectedIndex = 4 + IIf(OptionFlag = Transactions.T_SALES, 1, 0) Then
                        TxtEXCISEP1.Text = Val(GetValue(structC.Con, "SELECT AVATPERC FROM GOODS WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), True))
                        If TxtEXCISEP1.Value = 0 Then TxtEXCISEP1.Text = SetupArr(SAVATPERC)
                    ElseIf CboBTYPE1.SelectedIndex = 2 Or CboBTYPE1.SelectedIndex = 5 + IIf(OptionFlag = Transactions.T_SALES, 1, 0) Then
                        TxtEXCISEP1.Text = Val(GetValue(structC.Con, "SELECT ACSTPERC FROM GOODS WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), True))
                        If TxtEXCISEP1.Value = 0 Then TxtEXCISEP1.Text = SetupArr(SACSTPERC)
                    End If
                End If
                ' These rates come only from SetupArr, and only into boxes that are visible.
                If TxtSTP1.Visible Then TxtSTP1.Text = SetupArr(STAXPERC)
                If TxtSEP1.Visible Then TxtSEP1.Text = SetupArr(STECSPERC)
                If TxtSHEP1.Visible Then TxtSHEP1.Text = SetupArr(STSHEPERC)
                If TxtSBCRt1.Visible Then TxtSBCRt1.Text = SetupArr(STSBCPERC1)
                If txtKCRt1.Visible Then txtKCRt1.Text = SetupArr(STKCPERC1)
            End If
            ' Index 0 hides the tax combo and, through the lines below, disables every tax field.
            CboTAXES1.Enabled = CboBTYPE1.SelectedIndex >= 1
            CboTAXES1.Visible = CboBTYPE1.SelectedIndex >= 1

            TxtLSTP1.Enabled = CboTAXES1.Enabled
            TxtEXCISEP1.Enabled = CboTAXES1.Enabled
            TxtSHEP1.Enabled = CboTAXES1.Enabled

            TxtLSTA1.Enabled = CboTAXES1.Enabled
            TxtEXCISEA1.Enabled = CboTAXES1.Enabled
            TxtSHEA1.Enabled = CboTAXES1.Enabled

            TxtSTP1.Enabled = CboTAXES1.Enabled
            TxtSEP1.Enabled = CboTAXES1.Enabled
            TxtSTA1.Enabled = CboTAXES1.Enabled
            TxtSEA1.Enabled = CboTAXES1.Enabled
            TxtSBC1.Enabled = CboTAXES1.Enabled
            TxtSBCRt1.Enabled = CboTAXES1.Enabled

            txtKC1.Enabled = CboTAXES1.Enabled
            txtKCRt1.Enabled = CboTAXES1.Enabled

            CalcTotGoodsAmt()
        End If
    End Sub
End Class
End Namespace
