' Handles the events of a goods entry form whose records go to GDELCHAL and GGOODDET. Overlay
' panels for remarks, other details and consignee details open by disabling the panel behind them,
' and close by enabling it again. The Party and GGoods master forms open with IDs taken from the
' help textboxes' HelpValues arrays, where the last element is the record SRNO and the
' second-to-last is the party type. When a help box loses focus, the dependent fields are filled,
' subject to ModifyFlag or GModifyFlag. Any change to a filter reloads the list through FillGrid.
Namespace ValriLio
Partial Public Class GDelChal
    Inherits System.Windows.Forms.Form

    Private Sub BtnViewRem_Click(sender As Object, e As EventArgs) Handles BtnViewRem.Click
        PnlViewRem.Visible = True
        PnlViewRem.BringToFront()
        PnlGoodsEnt.Enabled = False
        ' Remarks are stored on one line with "<\n>" markers, and here they become real line
        ' breaks for the multiline editor, so "a<\n>b" shows as two lines.
        TxtGRemarkE.Text = txtGRemark.Text.Trim.Replace("<\n>", vbCrLf)
        TxtGRemarkE.Focus()
    End Sub
    Private Sub BtnRemBack_Click(sender As Object, e As EventArgs) Handles BtnRemBack.Click
        PnlViewRem.Visible = False
        PnlGoodsEnt.Enabled = True
        ' Double breaks are removed before single ones are encoded, so "a" CRLF "b" becomes
        ' "a<\n>b", while "a" CRLF CRLF "b" becomes "ab".
        txtGRemark.Text = TxtGRemarkE.Text.Replace(vbCrLf + vbCrLf, "").Replace(vbCrLf, "<\n>")
        BtnGSave.Focus()
    End Sub
    Private Sub btnEditParty_Click(sender As Object, e As EventArgs) Handles btnEditParty.Click
        If TxtPartyNm.Text.Trim <> "" Then
            ' The same CloseMe/InvFlag pair is set before every Show of Party and GGoods in this
            ' form.
            Party.CloseMe = False
            Party.InvFlag = True
            ' CInt throws if the help row does not end with numeric ID and type values.
            Party.PartyID = CInt(TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1))
            Party.PartyTypeID = CInt(TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 2))
            Party.Show()
        Else
            MsgBox("Please select party from help for Editing !", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnBookAdd_Click(sender As Object, e As EventArgs) Handles btnBookAdd.Click
        Party.CloseMe = False
        Party.InvFlag = True
        ' A challan book is created through the Party form with type T_SALES.
        Party.PartyTypeID = T_SALES
        Party.Show()
    End Sub
    Private Sub btnBookEdit_Click(sender As Object, e As EventArgs) Handles btnBookEdit.Click
        If TxtTradAcNm.Text.Trim <> "" Then
            Party.CloseMe = False
            Party.InvFlag = True
            Party.PartyID = CInt(TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 1))
            Party.PartyTypeID = CInt(TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 2))
            Party.Show()
        Else
            MsgBox("Please select challan book from help for Editing !", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub BtnChallan_Click(sender As Object, e As EventArgs) Handles BtnChallan.Click
        ' A5Format is the only difference between this print and BtnChallanA5, so it must be set
        ' before ViewReport reads it.
        A5Format = False
        ViewReport(PRN_DELCHALLAN, Me, True, False, False)
    End Sub

    Private Sub BtnAddParty_Click(sender As Object, e As EventArgs) Handles btnAddParty.Click
        Party.CloseMe = False
        Party.InvFlag = True
        ' Outward entries add a customer, and all other entries add a supplier.
        Party.PartyTypeID = IIf(OutwardFlag, T_CUSTOMER, T_SUPPLIER)
        Party.Show()
    End Sub

    Private Sub CboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged
        FillGrid()
    End Sub

    Private Sub TxtPartyNm_Leave(sender As Object, e As EventArgs) Handles TxtPartyNm.Leave
        ' Runs only for new entries, so editing a saved record keeps its stored GST number, place
        ' and transport text.
        If ModifyFlag = False And TxtPartyNm.Text.Trim <> "" Then
            LblPGstNo.Text = TxtPartyNm.HelpValues(2)
            If OutwardFlag = False Then
                ' Inward entries take the company's own state, and outward entries read the
                ' selected party's state from PARTY.
                cboPplace.Text = CompArr(CSTATE)
            Else
                cboPplace.Text = GetValue(structC.Con, "SELECT state FROM PARTY WHERE SRNO = " & TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1), True)
            End If
            TxtTransMod.Text = GetValue(structC.Con, "SELECT TRANSDET FROM PARTY WHERE SRNO = " & TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1), False)
        End If
    End Sub

    Private Sub TxtGoodsNm_Leave(sender As Object, e As EventArgs) Handles TxtGoodsNm.Leave
        If TxtGoodsNm.Text.Trim <> "" Then
            ' The goods row is fetched by the SRNO held in the last help value, and the reader is
            ' disposed in Finally even if a later step throws.
            Dim MyCmd As New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), structC.Con)
            Dim MyDr As OleDb.OleDbDataReader = MyCmd.ExecuteReader
            Try
            MyDr.Read()
            If MyDr.HasRows = True Then
                ' Stock is read through structY.Con, a different connection from the goods master
                ' query.
                lblClStock.Text = "Current Stock :" & GetValue(structY.Con, "SELECT CURBALQTY FROM GSUBGOODS WHERE SRNO = " & MyDr("SRNO"), True)

                ' Decimal places and the unit come from the goods record and are set before
                ' CalcTotGoodsAmt runs.
                TxtQTY.DecimalsPlaces = CShort(MyDr("QTYDEC"))
                TxtRATE.DecimalsPlaces = CShort(MyDr("RATEDEC"))
                LblUnit.Text = MyDr("UTYPESTR").ToString
                CalcTotGoodsAmt()
                ' Any error in the batch setup lookup or the condition building is swallowed, and
                ' the batch help is left as it was.
                Try
                    If GstTool.GSetupArr(GstTool.GMEDBATCH) = "Y" Then
                        ' With batch tracking on, the batch help lists only batches of this goods
                        ' item that still have a positive BQTY.
                        TxtMedBatch.DbCondition = " BQTY > 0 AND GOODS = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1)

                        If GModifyFlag = True And IsNothing(TxtMedBatch.HelpValues) = False Then
                            ' When editing a line, its current batch stays listed even at zero
                            ' balance, e.g. goods 7 with batch 12 gives " (BQTY > 0 OR SRNO=12)
                            ' AND GOODS = 7".
                            TxtMedBatch.DbCondition = " (BQTY > 0 OR SRNO=" & TxtMedBatch.HelpValues(TxtMedBatch.HelpValues.Length - 1) & ") AND GOODS = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1)
                        End If

                    End If
                Catch
                End Try
            End If
            Finally
            DisposeCmd(MyCmd, MyDr, Nothing)
            End Try
        End If
    End Sub

    Private Sub RdAAllParty_CheckedChanged(sender As Object, e As EventArgs) Handles RdASelParty.CheckedChanged, RdAAllParty.CheckedChanged
        ' Both radio buttons raise this event, so one switch runs FillGrid twice, and clearing
        ' TxtAParty adds a further refresh through its TextChanged handler.
        If cmdstr.Trim <> "" Then
            TxtAParty.Enabled = RdASelParty.Checked
            If RdAAllParty.Checked = True Then TxtAParty.Text = ""
            FillGrid()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes on every keystroke.
    ''' </summary>
    Private Sub TxtAParty_TextChanged(sender As Object, e As EventArgs) Handles TxtAParty.TextChanged
        FillGrid()
    End Sub

    Private Sub btnAddGoods_Click(sender As Object, e As EventArgs) Handles btnAddGoods.Click
        GGoods.CloseMe = False
        GGoods.InvFlag = True
        GGoods.SourceFlag = 4
        GGoods.Show()
    End Sub

    Private Sub btnEditGoods_Click(sender As Object, e As EventArgs) Handles btnEditGoods.Click
        If TxtGoodsNm.Text.Trim <> "" Then
            GGoods.CloseMe = False
            GGoods.InvFlag = True
            GGoods.GoodsId = CInt(TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1))
            GGoods.Show()
        Else
            MsgBox("Please select goods from help for Editing !", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub TxtTradAcNm_Leave(sender As Object, e As EventArgs) Handles TxtTradAcNm.Leave
        If TxtTradAcNm.Text.Trim <> "" Then
            ' TradAccId keeps the selected account for later use and is reset to 0 when the box is
            ' blank.
            TradAccId = CInt(TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 1))

            If ModifyFlag = False Then
                ' For a new entry, the next number is the highest numeric CHNO with ENTFLAG=0 for
                ' this account plus one, so if "41" is the highest, the result is 42. Ordering by
                ' VAL places "10" above "9".
                TxtBILL.Text = Val(GetValue(structY.Con, "SELECT TRIM(CHNO) FROM GDELCHAL WHERE ENTFLAG=0 AND TRADACC = " & TradAccId & " ORDER BY VAL(CHNO) DESC", True)) + 1
                ' When the GBILLPAD setting is above 0, the number is passed to Padl with that
                ' width and a '0' fill character.
                If GstTool.GSetupArr(GstTool.GBILLPAD) > 0 Then
                    TxtBILL.Text = Padl(TxtBILL.Text, GstTool.GSetupArr(GstTool.GBILLPAD), "0"c)
                End If
            End If
        Else
            TradAccId = 0
        End If
    End Sub

    Private Sub btnMoreDetail_Click(sender As Object, e As EventArgs) Handles btnMoreDetail.Click
        ' The entry panel stays disabled until BtnGOtherDetBack is clicked.
        PnlEntry.Enabled = False
        PnlGOtherDet.Visible = True
        PnlGOtherDet.BringToFront()
        TxtGText1.Focus()
    End Sub

    Private Sub BtnGOtherDetBack_Click(sender As Object, e As EventArgs) Handles BtnGOtherDetBack.Click
        PnlEntry.Enabled = True
        PnlGOtherDet.Visible = False
        BtnGSave.Focus()
    End Sub

    Private Sub TxtFBook_TextChanged(sender As Object, e As EventArgs) Handles txtFBook.TextChanged
        FillGrid()
    End Sub

    Private Sub BtnChallanA5_Click(sender As Object, e As EventArgs) Handles BtnChallanA5.Click
        A5Format = True
        ViewReport(PRN_DELCHALLAN, Me, True, False, False)
    End Sub

    Private Sub btnA5DB_Click(sender As Object, e As EventArgs) Handles btnA5DB.Click
        ' ShButton is set before the GPurcSale form opens in A5 debit note mode, and the credit
        ' note button follows the same order.
        ShButton = True
        GPurcSale.A5Format = True
        GPurcSale.OptionFlag = GPurcSale.OPTDEBITNOTE
        GPurcSale.Show()
    End Sub

    Private Sub btnA5CR_Click(sender As Object, e As EventArgs) Handles btnA5CR.Click
        ShButton = True
        GPurcSale.A5Format = True
        GPurcSale.OptionFlag = GPurcSale.OPTCREDITNOTE
        GPurcSale.Show()
    End Sub

    Private Sub BtnConBack_Click(sender As Object, e As EventArgs) Handles BtnConBack.Click
        PnlConDet.Visible = False
        PnlEntry.Enabled = True
        Btnsave.Focus()
    End Sub

    Private Sub BtnConsDet_Click(sender As Object, e As EventArgs) Handles BtnConsDet.Click
        PnlConDet.Visible = True
        PnlConDet.BringToFront()
        PnlEntry.Enabled = False
        TxtConNm.Focus()
    End Sub

    Private Sub cboCONcity_KeyDown(sender As Object, e As KeyEventArgs) Handles CboCONState.KeyDown, TxtCONADD1.KeyDown, TxtCONAREA.KeyDown, cboCONcity.KeyDown
        ' The consignee address fields share the key handling in ContKyDwn.
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub ChkHalf_CheckedChanged(sender As Object, e As EventArgs) Handles ChkHalf.CheckedChanged
        ' Clearing ChkHalf also clears the second-copy option, so a hidden box cannot stay
        ' checked.
        ChkHalf2Copy.Visible = ChkHalf.Checked
        If ChkHalf.Checked = False Then ChkHalf2Copy.Checked = False
    End Sub

    Private Sub TxtMedBatch_Leave(sender As Object, e As EventArgs) Handles TxtMedBatch.Leave
        Try
            If TxtMedBatch.Text.Trim <> "" Then
                ' Batch details fill in only for new lines. HelpValues(0) goes to TxtCh2, and
                ' HelpValues(2) goes to either the date column or TxtCh3 depending on GLBL2DATE.
                If GModifyFlag = False Then
                    TxtCh2.Text = TxtMedBatch.HelpValues(0)
                    If GstTool.GSetupArr(GstTool.GLBL2DATE) = "Y" Then
                        DtDateCol.Text = TxtMedBatch.HelpValues(2)
                    Else
                        TxtCh3.Text = TxtMedBatch.HelpValues(2)
                    End If
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Returns the batch quantity still free: HelpValues(1), minus the saved GGOODDET quantity for
    ''' the batch, minus grid rows using the batch. For example, 100 − 30 − 20 gives 50. The result
    ''' is 0 when no batch is chosen.
    ''' </summary>
    Private Function GetMedBalance(xBatchid As Integer) As Double
        GetMedBalance = 0
        If TxtMedBatch.Text.Trim <> "" Then

            Dim MedLoop As Integer = 0

            GetMedBalance = TxtMedBatch.HelpValues(1)
            ' Excluding GDetTabID keeps the saved row being edited from counting against its own
            ' batch.
            GetMedBalance -= Val(GetValue(structY.Con, "SELECT SUM(QTY) FROM GGOODDET WHERE BATCHID=" & xBatchid & IIf(GDetTabID > 0, " AND SRNO <> " & GDetTabID, ""), True))

            For MedLoop = 0 To DgGoodsDet.RowCount - 1
                If DgGoodsDet.Item(DgBatchId.Name, MedLoop).Value = xBatchid Then
                    GetMedBalance -= DgGoodsDet.Item(DgQTY.Name, MedLoop).Value
                End If
            Next
        End If
    End Function

    Private Sub chkSameOfComp_CheckedChanged(sender As Object, e As EventArgs) Handles chkSameOfComp.CheckedChanged
        ' The consignee details button is shown only while chkSameOfComp is unchecked.
        BtnConsDet.Visible = IIf(chkSameOfComp.Checked = False, True, False)
    End Sub

End Class
End Namespace
