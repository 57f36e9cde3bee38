' Event handlers and helpers for a bank-book form. The proceed button locks in one bank, or every
' bank when InvoiceOptionFlag is set, clears the filter strings and fills DGrdLst; the exit button
' then backs out of whichever panel is open. Grid keys and cell changes drive column totals,
' modification, receipt printing and a clearance-date panel that writes RCDATE and CCMONTH back to
' BBOOK. BankID, OptionFlag, IsFillGrid and the structY/structC connections are shared with the
' rest of the class. Slip printing and splitting a bank name into text and account number are
' stand-alone helpers.
Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each listed control passes only the key code to ContKyDwn, so they all share one keyboard
    ''' handler.
    ''' </summary>
    Private Sub CboBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
          TxtDepBranch.KeyDown, CboChqType.KeyDown, CboChqType1.KeyDown, _
          ChkAdvance.KeyDown, CboBTYPE.KeyDown, ChkInterBank.KeyDown, CboEXType.KeyDown, chkExpDet.KeyDown, CmbFxDed.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub BtnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProceed.Click
        ' A bank is required unless InvoiceOptionFlag is set; with the flag, a blank bank combo is
        ' accepted.
        If CboBank.Text.Trim = "" And Not InvoiceOptionFlag Then
            MsgBox("PLEASE SELECT BANK FROM THE LIST !", MsgBoxStyle.Information) : CboBank.Focus()
        Else

            If InvoiceOptionFlag Then
                ' BankID is set to -1 for the all-bank view, so later SRNO comparisons match no
                ' single bank.
                BankID = -1
                LblAccName.Text = "ALL BANK PAY-IN-SLIP INFORMATION"
            Else
                ' The bank's SRNO is read from the last entry of the combo's help values.
                BankID = CboBank.HelpValues(CboBank.DbFieldNames.Length - 1)
                LblAccName.Text = CboBank.Text
            End If
            TxtSLIPNO.Tag = Nothing
            If OptionFlag = BCHEQUE_CPAID Then
                ' In BCHEQUE_CPAID mode the tag holds the party's CUSTID. When that is blank, the
                ' part of the bank name after its last space is used instead, but only if it is
                ' numeric; otherwise the tag stays Nothing.
                TxtSLIPNO.Tag = GetValue(structC.Con, "SELECT CUSTID FROM PARTY WHERE SRNO = " & BankID, True).ToString.Trim : If TxtSLIPNO.Tag = "" Then
                    If LblAccName.Text.LastIndexOf(" ") > -1 Then
                        TxtSLIPNO.Tag = SubStr(LblAccName.Text, LblAccName.Text.LastIndexOf(" ") + 1, 0).Trim
                        If Not IsNumeric(TxtSLIPNO.Tag) Then TxtSLIPNO.Tag = Nothing
                    End If
                End If
            End If
            ' The second bank picker lists only TYPE=2 parties, leaving out the bank just chosen.
            TxtBank1.DbCondition = "TYPE=2 AND SRNO<>" & BankID

            btnULed1.Visible = True
            DGrdLst.Visible = True
            PnlButtons.Visible = True
            ' Disabling CboBank marks that the bank has been proceeded. btn_exit checks this to
            ' choose between closing the form and going back.
            CboBank.Enabled = False
            BtnProceed.Visible = False

            ' The filter strings are cleared so that FillGrid starts from an unfiltered list.
            QPartyStr = "" : PeriodStr = "" : CLRPeriodStr = "" : ClrYNStr = "" : ExTypeStr = ""
            FBTypeStr = "" : PartyTypeStr = ""

            colid = DGrdLst.Columns(DDgDate.Name).Index
            IsFillGrid = True

            ' In a single-line If joined by colons, both statements depend on the condition, so
            ' the combo is only locked when the flag is set.
            If IsGARROLINAccountant Then CboPType.SelectedIndex = 4 : CboPType.Enabled = False

            FillGrid()
            ' IsFillGrid is False while the party, month and cleared filters are reset below, and
            ' becomes True again afterwards.
            IsFillGrid = False

            RdAAllParty.Checked = True
            CboMonth.SelectedIndex = 0
            cmbCMonth.SelectedIndex = 0
            CboCleared.SelectedIndex = 0

            IsFillGrid = True
        End If
    End Sub

    Private Sub btn_exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        ' Panels are unwound from the innermost outward: party panel, then the new-entry panel,
        ' then the detail panel. Only when the bank is still selectable does the form close.
        If PnlParty.Visible Then BtnPartyBack_Click(sender, e) : Exit Sub
        If PnlMNew.Visible Then
            If PnlViewRem.Visible Then BtnRemBack_Click(sender, e) : Exit Sub
            ' While a help grid is open, exit only moves focus on with a Tab and leaves the entry
            ' panel open.
            If DgGTypeHelp.Visible Or DgPlaceHelp.Visible Then DgNew.Focus() : SendKeys.Send("{TAB}") : Exit Sub
            BtnMEBack_Click(sender, e) : Exit Sub
        End If
        If PnlTDet.Visible Then BtnTBack_Click(sender, e) : Exit Sub
        If CboBank.Enabled Then Me.Close() : Exit Sub
        BtnMBack_Click(sender, e)
    End Sub

    Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        ' The query button is off while the cursor is in the DgRCFLAG column.
        If e.ColumnIndex = DGrdLst.Columns("DgRCFLAG").Index Then BtnQry.Enabled = False Else BtnQry.Enabled = True
        Try
            ' The Try covers the case of no current row. The bank-clear and pending-invoice
            ' buttons are enabled only for customer or supplier rows.
            BtnBClr.Enabled = IIf(DGrdLst.CurrentRow.Cells("DgTYPE").Value = T_CUSTOMER Or DGrdLst.CurrentRow.Cells("DgTYPE").Value = T_SUPPLIER, True, False)
            BtnPendingInv.Enabled = IIf(DGrdLst.CurrentRow.Cells("DgTYPE").Value = T_CUSTOMER Or DGrdLst.CurrentRow.Cells("DgTYPE").Value = T_SUPPLIER, True, False)
        Catch : End Try
        If IsGARROLINFlag Or IsVelvetiaCall Then lblUpdateGrid.Text = getUpdtStatus()
    End Sub

    ''' <summary>
    ''' Reads the BBOOK record of the current grid row and builds a status text only in
    ''' BPAYSLIP_CRECEIVED mode. In any other mode, or on any error, it returns an empty or partly
    ''' built string. It also sets BBookID, PartyID, ASrNo, GSrNo and PName as side effects.
    ''' </summary>
    Public Function getUpdtStatus() As String
        Dim S As String = ""
        Dim WHICH As String = ""

        Try
            BBookID = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgSRNO.Name).Value
            PartyID = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgPARTYID.Name).Value
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM BBOOK WHERE SRNO = " & BBookID, structY.Con) : structY.Dr = structY.Cmd.ExecuteReader : structY.Dr.Read()
            If structY.Dr.HasRows Then
                Try
                    If OptionFlag = BPAYSLIP_CRECEIVED Then
                        Try
                            ASrNo = GetValue(structC.Con, "SELECT D4 FROM PARTY WHERE SRNO = " & PartyID, False).ToString.Trim
                            GSrNo = GetValue(structC.Con, "SELECT D5 FROM PARTY WHERE SRNO = " & PartyID, False).ToString.Trim
                        Catch : End Try

                        Try
                            WHICH = ""
                            WHICH += "[U] "
                            WHICH += IIf(structY.Dr("EASYTAX"), "E", "")
                            WHICH += IIf(structY.Dr("ETDSR"), "T", "")
                            WHICH += IIf(structY.Dr("EASYAUDIT"), "A", "")
                            WHICH += IIf(structY.Dr("EASYCMA"), "C", "")
                            ' The set-and-number suffix is added only when at least one letter
                            ' flag follows "[U]". For example, E and A set with ESET "X" and ESRNO
                            ' "5" gives "[U] EA(X5) ".
                            WHICH += IIf(structY.Dr("ESET").ToString.Trim <> "" And WHICH.Trim <> "[U]", "(" & structY.Dr("ESET").ToString.Trim & structY.Dr("ESRNO").ToString.Trim & ")", "")
                            WHICH += " "
                            WHICH += IIf(structY.Dr("EASYVAT"), " V" & structY.Dr("VSRNO").ToString.Trim, "")
                            WHICH += IIf(structY.Dr("EASYROC"), " G(" & GSrNo.Trim & ")", "")
                            WHICH += IIf(structY.Dr("EASYXBRL"), " AC(" & ASrNo.Trim & ")", "")

                            Dim WHICHINV As String = ""
                            WHICHINV += "[I] "
                            WHICHINV += IIf(structY.Dr("IEASYTAX"), "E", "")
                            WHICHINV += IIf(structY.Dr("IETDSR"), "T", "")
                            WHICHINV += IIf(structY.Dr("IEASYAUDIT"), "A", "")
                            WHICHINV += IIf(structY.Dr("IEASYCMA"), "C", "")
                            WHICHINV += IIf(structY.Dr("ESET").ToString.Trim <> "" And WHICHINV.Trim <> "[I]", "(" & structY.Dr("ESET").ToString.Trim & structY.Dr("ESRNO").ToString.Trim & ")", "")
                            WHICHINV += IIf(structY.Dr("IEASYVAT"), " V" & structY.Dr("VSRNO").ToString.Trim, "")
                            WHICHINV += IIf(structY.Dr("IEASYROC"), " G(" & GSrNo.Trim & ")", "")
                            WHICHINV += IIf(structY.Dr("IEASYXBRL"), " AC(" & ASrNo.Trim & ")", "")

                            ' Each half is kept only if it holds more than its bare tag. With no
                            ' flags at all, the result is a single space.
                            S = IIf(WHICH.Trim <> "[U]", WHICH.Trim, "") & " " & IIf(WHICHINV.Trim <> "[I]", WHICHINV.Trim, "")
                            PName = structY.Dr("PARTYNM").ToString.Trim
                        Catch : End Try

                    End If
                Catch : End Try
            End If
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch
        End Try
        Return S
    End Function

    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        If DGrdLst.Rows.Count > 0 Then
            ' Alt+F7 totals the current column over all rows using Val and skips nulls; for
            ' example, 100, null and "25.5" total 125.5. It is not offered when
            ' IsGARROLINAccountant is set.
            If e.Alt And e.KeyCode = Keys.F7 Then
                If Not IsGARROLINAccountant Then
                    Dim Ans As Double = 0, I As Integer = 0
                    Try
                        For I = 0 To DGrdLst.RowCount - 1
                            If Not IsDBNull(DGrdLst.Item(DGrdLst.CurrentCell.ColumnIndex, I).Value) Then Ans += Val(DGrdLst.Item(DGrdLst.CurrentCell.ColumnIndex, I).Value)
                        Next
                        MsgBox("TOTAL Of " & DGrdLst.Columns(DGrdLst.CurrentCell.ColumnIndex).HeaderText & " :  " & Ans)
                    Catch
                    End Try
                End If
            ElseIf e.KeyCode = Keys.F7 Then
                If BtnPrintRec.Enabled Then btnDscRcpt_Click(sender, e)
            ElseIf e.KeyCode = Keys.Return Then
                ' Handled is set so the grid does not also apply its own Enter behaviour before
                ' the modify screen opens.
                If BtnMod.Enabled Then e.Handled = True : btnMod_Click(sender, e)
            ElseIf e.KeyCode = Keys.Space Then
                If Not IsNothing(DGrdLst.CurrentRow) Then
                    ' Space opens or saves the clearance panel only while the search box is empty.
                    If BtnClearance.Enabled And TxtSearch.Text.Trim = "" Then
                        BtnClearance_Click(sender, e)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub TxtAMOUNT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAMOUNT.Leave
        ' PadRight(100) produces 100 dots, and each is replaced by " . ", giving a dotted trail
        ' after the amount in words.
        LblRupees.Text = ConvAmtInWord(TxtAMOUNT.Value) & ".".PadRight(100, ".").Replace(".", " . ")
    End Sub

    Private Sub BtnClearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClearance.Click
        ' The same button both opens the panel and, on a second press while it is visible, saves
        ' the date.
        If pnlClearance.Visible Then
            Dim StrRCDate As String = DtClrDate.SetDateInSaveFormat()

            ' The visible column gets the displayed date text, while the hidden DgRCDATE column
            ' gets the save-format string used in the UPDATE.
            DGrdLst.CurrentRow.Cells(DDgRCDATE.Name).Value = DtClrDate.Text
            DGrdLst.CurrentRow.Cells(DgRCDATE.Name).Value = StrRCDate.Trim

            DBQuery(structY.Con, "UPDATE BBOOK SET RCDATE = '" & DGrdLst.CurrentRow.Cells(DgRCDATE.Name).Value & "' WHERE SRNO = " & DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value, True, True, "")
            Try
                Dim ClrMon As Integer = 0
                ' A blank clearance date stores CCMONTH as 0; otherwise the month comes from
                ' GetMon.
                If Not IsBlankDate(DtClrDate.Text) Then ClrMon = GetMon(DtClrDate.Text, False)
                DBQuery(structY.Con, "UPDATE BBOOK SET CCMONTH = " & ClrMon & " WHERE SRNO = " & DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value, False, True, "")
            Catch : End Try
            pnlClearance.Visible = False : DGrdLst.Focus()
        Else
            ' The panel is prefilled with the existing clearance date when it has more than two
            ' characters, and with the entry date otherwise.
            If Len(DGrdLst.CurrentRow.Cells(DDgRCDATE.Name).Value) > 2 Then
                DtClrDate.Text = DGrdLst.CurrentRow.Cells(DDgRCDATE.Name).Value
            Else
                DtClrDate.Text = DGrdLst.CurrentRow.Cells(DDgDate.Name).Value
            End If
            pnlClearance.BringToFront() : pnlClearance.Visible = True : DtClrDate.Focus()
        End If

    End Sub

    Private Sub DtDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtDate.Leave
        If Not DtDate.IsBlankDate() Then If DtADate.IsBlankDate() Then DtADate.Text = DtDate.Text
        If OptionFlag = BPAYSLIP_CRECEIVED Then
            ' For a text laid out dd/mm/yyyy, Mid takes characters 9–10, 4–5 and 1–2, giving
            ' yymmdd. It is regenerated when the field is blank or the record is new.
            If TxtSLIPNO.Text.Trim = "" Or Not ModifyFlag Then TxtSLIPNO.Text = Mid(DtDate.Text, 9, 2) & Mid(DtDate.Text, 4, 2) & Mid(DtDate.Text, 1, 2)
        End If
    End Sub

    ''' <summary>
    ''' The special layout asks for cheques per page, defaulting to 12; non-numeric input gives 0
    ''' through Val. It then appends two SpecSplipPrint passes, first with False and then with True.
    ''' The other layout passes the date and slip number in Arr(1) and Arr(2). The function returns
    ''' True on every path.
    ''' </summary>
    Function Slip_Printing(ByVal xCondStr As String) As Boolean
        Dim Arr(2) As Object
        If PrintOpt.RdSpec.Checked Then
            Dim Chq_Per_Page As Integer = Val(InputBox("ENTER TOTAL CHEQUES IN ONE PAGE : ", "CHEQUE PER PAGE", 12))
            filestr = ""
            filestr += SpecSplipPrint(xCondStr, False, Chq_Per_Page)
            filestr += SpecSplipPrint(xCondStr, True, Chq_Per_Page)
            PrintFileName = "SLIP" & TxtPSlipNo.Text
        Else
            Arr(1) = DtPDate.Text : Arr(2) = TxtPSlipNo.Text
            PSlipHead(Arr, BankID) : PSlipData(Arr, BankID, xCondStr)
            If Page > 1 Then filestr &= "<br>Page : " & Page
        End If
        Return True
    End Function

    ''' <summary>
    ''' Splits the name at its first digit. "ABC BANK 12345" returns "12345", or "ABC BANK " when
    ''' IsRetAccNo is False. A name with no digits returns "" for the account number and the whole
    ''' name otherwise.
    ''' </summary>
    Function GNAccCode(ByVal BName As String, Optional ByVal IsRetAccNo As Boolean = True) As String
        Dim Str As String = ""
        Dim Str1 As String = ""
        For I As Integer = 0 To BName.Length - 1
            If BName(I) >= "0" And BName(I) <= "9" Then Str = BName.Substring(I) : Exit For
            Str1 += BName(I)
        Next
        If Not IsRetAccNo Then Str = Str1
        Return Str
    End Function
End Class
End Namespace
