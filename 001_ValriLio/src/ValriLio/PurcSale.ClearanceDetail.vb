' Handles the clearance-detail part of the form, where each DgIPaid grid row is a payment typed
' invoice amount (1), interest (2) or other. Selecting a row loads it into the entry panel, and
' saving writes it to the IPAID table. Going back totals the grid into the clearance amount and
' interest fields. Changing the bill type sets the tax panels, labels and default rates, then
' recalculates the bill. Printing checks permission and the month lock before the report is shown.
Namespace ValriLio
Partial Public Class PurcSale
    Inherits Form

    ''' <summary>
    ''' Sums grid amounts by their TYPE column, then offers them as the clearance amount and
    ''' interest before switching back to the clearance panel.
    ''' </summary>
    Private Sub BtnBackClrDetGrid_Click(sender As Object, e As EventArgs) Handles BtnBackClrDetGrid.Click
        Try
            Dim TotAmt As Double = 0
            Dim TotInt As Double = 0
            Dim TotOt As Double = 0
            Dim IAns As DialogResult
            For I As Integer = 0 To DgIPaid.RowCount - 1
                Select Case DgIPaid.Item(DgTYPE.Name, I).Value
                    Case 1
                        TotAmt += Val(DgIPaid.Item(DgIAmount.Name, I).Value)
                    Case 2
                        TotInt += Val(DgIPaid.Item(DgIAmount.Name, I).Value)
                    Case Else
                        TotOt += Val(DgIPaid.Item(DgIAmount.Name, I).Value)
                End Select
            Next
            ' Defaults to Yes so the totals are applied silently when the clearance is zero or
            ' already matches. For example, clearance 500 and an invoice total of 500 gives no
            ' prompt, while 400 asks first, with No as the default button.
            IAns = MsgBoxResult.Yes
            If Not TxtCLRAMT.Value = 0 And Not TxtCLRAMT.Value = TotAmt Then
                IAns = MsgBox("DO YOU WISH TO OVERWRITE CLEARANCE ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
            End If
            If IAns = MsgBoxResult.Yes Then
                TxtCLRAMT.Text = TotAmt
                TxtINTEREST.Text = TotInt
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' Outside the Try, so the panel switch still happens after an error in the totalling.
        PnlClearance.BringToFront()
        PnlClearance.Visible = True
        PnlClrDetail.Visible = False
        BtnClrSave.Focus()
    End Sub
    Private Sub BtnClrDetSave_Click(sender As Object, e As EventArgs) Handles BtnClrDetSave.Click
        Try
            ' Both the date and a non-zero amount must be entered before anything is written.
            If DtIDate.IsBlankDate("", False) Then
                MsgBox("PLEASE ENTER PAYMENT CLEARANCE DATE !", MsgBoxStyle.Information)
                DtIDate.Focus() : Exit Sub
            End If
            If TxtIAMOUNT.Value = 0 Then
                MsgBox("PLEASE ENTER PAID AMOUNT !", MsgBoxStyle.Information, "ERROR")
                TxtIAMOUNT.Focus() : Exit Sub
            End If
            ' A new entry reserves the next SRNO and inserts a stub row linked by FLAG and SLINK,
            ' so the UPDATEs below always have a row to target. When modifying, IPAIDTabID was
            ' already set by ShowIPaidRecord.
            If Not IPModifyFlag Then
                IPAIDTabID = GetNextId(structY.Con, "IPAID", -1)
                DBQuery(structY.Con, "INSERT INTO IPAID (SRNO,FLAG,SLINK) VALUES (" & IPAIDTabID & "," & IPFlag & "," & PSTabID & ")", True, True, "")
            End If
            ' TYPE follows the radio buttons (invoice 1, interest 2, anything else 3), the same
            ' codes the totals and ShowIPaidRecord read back. Single quotes in text are doubled
            ' for the SQL literal. PARTYPTY is looked up from PARTY on structC.Con.
            DBQuery(structY.Con, "UPDATE IPAID SET " & _
                                   "[PARTYNM] = '" & Replace(TxtPartyNm.Text, "'", "''") & "',[PARTYPTY] = '" & GetValue(structC.Con, "SELECT PTYPE FROM PARTY WHERE SRNO = " & PartyID, True) & "'," & _
                                   "[TYPESTR] = '" & IIf(RdInvoiceAmt.Checked, RdInvoiceAmt.Text, IIf(RdInterest.Checked, RdInterest.Text, RdOther.Text)) & "'," & _
                                   "[TYPE] = " & IIf(RdInvoiceAmt.Checked, 1, IIf(RdInterest.Checked, 2, 3)) & "," & _
                                   "[DATE] = '" & DtIDate.SetDateInSaveFormat & "', [AMOUNT] = " & TxtIAMOUNT.Value & "," & _
                                   "[REMARK] = '" & Replace(TxtIRemark.Text.Trim, "'", "''") & "'" & _
                                   " WHERE [SRNO] = " & IPAIDTabID, True, True, "")
            ' BOPT is 2 for cash and 1 otherwise; ShowIPaidRecord treats only 2 as cash.
            DBQuery(structY.Con, "UPDATE IPAID SET [BOPT] = " & IIf(RdCash.Checked, 2, 1) & _
                                        " WHERE [SRNO] = " & IPAIDTabID, False, True, "")
            ' The bank id sits from character 103 of the combo text, so it is only read when the
            ' text is longer than 100; otherwise 0 is stored. ShowIPaidRecord matches the same
            ' slice when reloading.
            If CboBank.Text.Length > 100 Then
                DBQuery(structY.Con, "UPDATE IPAID SET [BOPTID] = " & Val(Mid(CboBank.Text, 103).Trim) & _
                    " WHERE [SRNO] = " & IPAIDTabID, False, True, "")
            Else
                DBQuery(structY.Con, "UPDATE IPAID SET [BOPTID] = 0 WHERE [SRNO] = " & IPAIDTabID, False, True, "")
            End If

            If TxtClrBank.Text.Trim.Length > 0 Then
                ' The last element of TxtClrBank's help values is stored as BLINK.
                DBQuery(structY.Con, "UPDATE IPAID SET [BLINK] = " & TxtClrBank.HelpValues(TxtClrBank.HelpValues.Length - 1) & _
                        " WHERE [SRNO] = " & IPAIDTabID, False, True, "")
            Else
                DBQuery(structY.Con, "UPDATE IPAID SET [BLINK] = 0 WHERE [SRNO] = " & IPAIDTabID, False, True, "")
            End If
            ' Refreshes the grid first, then returns control from the entry panel to the grid.
            UpdtDgIPaid(0, Nothing)
            BtnBackClrDetEnt_Click(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Locks the entry panel and unlocks the grid, so only one of the two is editable at a time.
    ''' </summary>
    Private Sub BtnBackClrDetEnt_Click(sender As Object, e As EventArgs) Handles BtnBackClrDetEnt.Click
        PnlClrDetEntry.Enabled = False
        PnlClrDetGrid.Enabled = True
        DgIPaid.Focus()
    End Sub
    ''' <summary>
    ''' Shared by both date and day-count fields: due date = bill date plus the day count, and the
    ''' service rate is refreshed for that date. Bill-type logic is rerun only when ChkBillType is
    ''' unchecked.
    ''' </summary>
    Private Sub TxtNDays_Leave(sender As Object, e As EventArgs) Handles DtDATE.Leave, TxtNDays.Leave
        DtDue.Text = DtDATE.AddDaysInDate(TxtNDays.Value, DtDATE.Text)
        SetServRate(DtDATE.Text)
        If ChkBillType.Checked = False Then
            CboBTYPE_SelectedIndexChanged(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Every cell entry, including moving within a row, reloads the current row into the entry
    ''' panel.
    ''' </summary>
    Private Sub DgIPaid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgIPaid.CellEnter
        ShowIPaidRecord()
    End Sub
    ''' <summary>
    ''' Enter acts as the modify button only when that button is enabled. Handled stops the grid's
    ''' own Enter handling.
    ''' </summary>
    Private Sub DgIPaid_KeyDown(sender As Object, e As KeyEventArgs) Handles DgIPaid.KeyDown
        If DgIPaid.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If Not BtnClrMod.Enabled Then Exit Sub
                e.Handled = True
                BtnClrMod_Click(sender, e)
            End If
        End If
    End Sub
    Private Sub ShowIPaidRecord()
        IPAIDTabID = Me.DgIPaid.CurrentRow.Cells(Me.DgISrNo.Name).Value
        DtIDate.Text = Me.DgIPaid.CurrentRow.Cells(Me.DgIDate.Name).Value
        TxtIAMOUNT.Text = Me.DgIPaid.CurrentRow.Cells(Me.DgIAmount.Name).Value
        TxtIRemark.Text = DgIPaid.CurrentRow.Cells(Me.DgIREMARK.Name).Value
        ' Uses the same type codes as the totalling: 1 is invoice, 2 is interest, any other value
        ' is other.
        Select Case DgIPaid.CurrentRow.Cells(Me.DgTYPE.Name).Value
            Case 1
                RdInvoiceAmt.Checked = True
            Case 2
                RdInterest.Checked = True
            Case Else
                RdOther.Checked = True
        End Select

        Dim icmd As OleDb.OleDbCommand = Nothing
        Dim IDR As OleDb.OleDbDataReader = Nothing
        Try
            icmd = New OleDb.OleDbCommand("SELECT BOPT,BOPTID,BLINK FROM IPAID WHERE SRNO = " & IPAIDTabID, structY.Con)
            IDR = icmd.ExecuteReader
            ' Read is called before HasRows is checked. When no IPAID row exists, the controls
            ' fall back to bank, with no bank selected and an empty bank field.
            IDR.Read()
            If IDR.HasRows Then
                ' A BOPT of 2 selects cash; any other value selects bank.
                RdBank.Checked = IIf(IDR(0) <> 2, True, False)
                RdCash.Checked = IIf(IDR(0) = 2, True, False)
                ' Searches for the combo item whose id slice from character 103 matches BOPTID. If
                ' none matches, the selection is left unchanged.
                For i As Integer = 0 To Me.CboBank.Items.Count - 1
                    If Mid(CboBank.Items(i), 103).Trim = IDR(1).ToString Then
                        CboBank.SelectedIndex = i : Exit For
                    End If
                Next
                TxtClrBank.SetHelpValue(IDR(2))
            Else
                TxtClrBank.Text = ""
                RdBank.Checked = True
                CboBank.SelectedIndex = -1
            End If

            DisposeCmd(icmd, IDR, Nothing)
        Catch ex As Exception
            ' Errors reset the controls to the same defaults as a missing row.
            TxtClrBank.Text = ""
            RdBank.Checked = True
            CboBank.SelectedIndex = -1
        Finally
            ' Closes the reader and disposes the command even when an exception skips DisposeCmd.
            If IDR IsNot Nothing AndAlso Not IDR.IsClosed Then IDR.Close()
            If icmd IsNot Nothing Then icmd.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Index thresholds shift up by one for T_SALES. For sales, index 4 and above shows the
    ''' service-tax panel, 2 or 6 labels the rate Cst, and 4 hides the VAT/CST panel. Otherwise the
    ''' thresholds are 3, 2 or 5, and 3.
    ''' </summary>
    Private Sub CboBTYPE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboBTYPE.SelectedIndexChanged
        If ChkBillType.Checked Then
            PnlLstTax.Enabled = False
            PnlServTax.Enabled = False
        Else
            Dim IFlag As Boolean = False
            IFlag = IIf(CboBTYPE.SelectedIndex >= 3 + IIf(OptionFlag = Transactions.T_SALES, 1, 0), True, False)
            PnlServTax.Visible = IFlag
            LblLSTP.Text = IIf(CboBTYPE.SelectedIndex = 2 Or CboBTYPE.SelectedIndex = 5 + IIf(OptionFlag = Transactions.T_SALES, 1, 0), "Cst @", "Vat @")
            LblEXCISEP.Text = "Add. " & IIf(CboBTYPE.SelectedIndex = 2 Or CboBTYPE.SelectedIndex = 5 + IIf(OptionFlag = Transactions.T_SALES, 1, 0), "Cst @", "Vat @")
            If CboBTYPE.SelectedIndex = 3 + IIf(OptionFlag = Transactions.T_SALES, 1, 0) Then
                PnlLstTax.Visible = False
            Else
                PnlLstTax.Visible = True
            End If
            ' The VAT/CST panel sits just below the service-tax panel when that panel is shown,
            ' and otherwise takes its place.
            If IFlag Then
                PnlLstTax.Top = PnlServTax.Bottom + 1
            Else
                PnlLstTax.Top = PnlServTax.Top
            End If
            ' Only new bills are reset to zero and given default rates from SetupArr; when
            ' modifying, the saved rates are kept.
            If Not ModifyFlag Then
                TxtLSTP.Text = 0
                TxtEXCISEP.Text = 0
                TxtLSTA.Text = 0
                TxtEXCISEA.Text = 0
                txtSTP.Text = 0
                txtSEP.Text = 0
                TxtSHEP.Text = 0
                TxtSBCRt.Text = 0
                txtKCRt.Text = 0
                txtSTA.Text = 0
                txtSEA.Text = 0
                TxtSHEA.Text = 0
                TxtSBC.Text = 0
                txtKC.Text = 0
                If CboBTYPE.SelectedIndex > 0 Then
                    ' Index 1 or 4 (5 for sales) takes the VAT rates, and index 2 or 5 (6 for
                    ' sales) takes the CST rates. Fields that are not visible are left at zero.
                    If Me.TxtLSTP.Visible Then _
                        TxtLSTP.Text = SetupArr(IIf(CboBTYPE.SelectedIndex = 1 Or CboBTYPE.SelectedIndex = 4 + IIf(OptionFlag = Transactions.T_SALES, 1, 0), SVATPERC, IIf(CboBTYPE.SelectedIndex = 2 Or CboBTYPE.SelectedIndex = 5 + IIf(OptionFlag = Transactions.T_SALES, 1, 0), SCSTPERC, 0)))
                    If Me.TxtEXCISEP.Visible Then _
                        TxtEXCISEP.Text = SetupArr(IIf(CboBTYPE.SelectedIndex = 1 Or CboBTYPE.SelectedIndex = 4 + IIf(OptionFlag = Transactions.T_SALES, 1, 0), SAVATPERC, IIf(CboBTYPE.SelectedIndex = 2 Or CboBTYPE.SelectedIndex = 5 + IIf(OptionFlag = Transactions.T_SALES, 1, 0), SACSTPERC, 0)))
                    If txtSTP.Visible Then _
                        txtSTP.Text = SetupArr(STAXPERC)
                    If txtSEP.Visible Then _
                        txtSEP.Text = SetupArr(STECSPERC)
                    If TxtSHEP.Visible Then _
                        TxtSHEP.Text = SetupArr(STSHEPERC)
                    If TxtSBCRt.Visible Then _
                        TxtSBCRt.Text = SetupArr(STSBCPERC1)
                    If txtKCRt.Visible Then _
                        txtKCRt.Text = SetupArr(STKCPERC1)
                End If
            End If
            ' Every tax input follows CboTAXES, which is enabled for any bill type except the
            ' first.
            CboTAXES.Enabled = (CboBTYPE.SelectedIndex >= 1)
            TxtLSTP.Enabled = CboTAXES.Enabled
            TxtEXCISEP.Enabled = CboTAXES.Enabled
            TxtLSTA.Enabled = CboTAXES.Enabled
            TxtEXCISEA.Enabled = CboTAXES.Enabled
            txtSTP.Enabled = CboTAXES.Enabled
            txtSEP.Enabled = CboTAXES.Enabled
            TxtSHEP.Enabled = CboTAXES.Enabled
            TxtSBCRt.Enabled = CboTAXES.Enabled
            txtKCRt.Enabled = CboTAXES.Enabled
            txtSTA.Enabled = CboTAXES.Enabled
            txtSEA.Enabled = CboTAXES.Enabled
            TxtSHEA.Enabled = CboTAXES.Enabled
            TxtSBC.Enabled = CboTAXES.Enabled
            txtKC.Enabled = CboTAXES.Enabled
            ' Ends by recalculating the bill total through the tax handler.
            CboTAXES_SelectedIndexChanged(sender, e)
        End If
    End Sub
    Private Sub CboTAXES_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboTAXES.SelectedIndexChanged
        ' No recalculation while ChkBillType is checked.
        If ChkBillType.Checked Then Exit Sub
        CalcTotBillAmt()
    End Sub
    Private Sub BtnPrintInv_Click(sender As Object, e As EventArgs) Handles BtnPrintInv.Click
        If Not LPrintInv Then
            MsgBox("You can not print Invoice !", MsgBoxStyle.Information, "PERMISSION NOT GIVEN") : Exit Sub
        End If
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        ' The month comes from the selected row's date. A lock flag of 1 in column 7 of that month
        ' blocks printing, and this check applies only to T_SALES.
        Dim TMP As Integer = DateModule.Month(CStr(Me.DGrdLst.CurrentRow.Cells(DDgDATE.Name).Value))
        If TMP >= 1 And TMP <= 12 Then
            If OptionFlag = Transactions.T_SALES Then
                If LockSetupArr(TMP, 7) = 1 Then
                    MsgBox("You can not print record in this month !", MsgBoxStyle.Information) : Exit Sub
                End If
            End If
        End If
        ' Stores the row index and the party's email in shared fields for the report before it is
        ' shown.
        CurrBillRecrod = DGrdLst.CurrentRow.Index
        CurreMailAddress = GetValue(structC.Con, "SELECT EMAIL FROM PARTY WHERE SRNO=" & DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value, True)
        plbs.ViewReport(plbs.PRN_BILL, Me, False, False, False)
    End Sub
End Class
End Namespace
