' Handles the payment side of the expenditure form: opening the shared Party form to add or edit
' the party or expense account, padding document numbers, computing round-off adjustments, and
' saving the payment as a linked BBook or CBook row with balance and ledger postings. The form
' fields ModifyFlag, TabId, PartyID, PartyTypeID and AMonthCondStr carry state between these
' handlers. When a payment is saved, the old linked entry is reversed and possibly deleted before
' the new amount is posted. GEXPENDITURE.BLINK and BCFLAG record which book row belongs to the
' expenditure. Every save ends by refilling the grid and returning to it.
Imports myGTOOL.GlobelTool
Imports System.Data.SqlClient
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GExpenditure
    Inherits System.Windows.Forms.Form

    Private Sub btnPrintReceipt_Click(sender As Object, e As EventArgs) Handles btnPrintReceipt.Click
        Call ViewReport(PRN_GSTEXPENDITURE, Me, True, False, False)
    End Sub
    Private Sub ChkPCash_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPCash.CheckedChanged
        ' The panel is hidden first and shown again only when a cash account is configured; with
        ' none configured, ticking the box changes nothing else and the party stays editable.
        PnlCash.Visible = False
        If ChkPCash.Checked Then
            If GSetupArr(GCASHAC) > 0 Then
                TxtPartyNm.SetHelpValue(GSetupArr(GCASHAC))
                TxtPartyNm.Enabled = False
                PnlCash.Visible = True
            End If
        Else
            ' Unticking clears the party so the cash account filled in above is not kept by
            ' mistake.
            TxtPartyNm.Text = ""
            TxtPartyNm.Enabled = True
        End If
    End Sub
    Private Sub btnAddParty_Click(sender As Object, e As EventArgs) Handles btnAddParty.Click
        ' The add path leaves PartyID and PartyTypeID at whatever values the shared Party form
        ' already holds.
        Party.CloseMe = False
        Party.InvFlag = True
        Party.Show()
    End Sub
    Private Sub btnEditParty_Click(sender As Object, e As EventArgs) Handles btnEditParty.Click
        If TxtPartyNm.Text.Trim <> "" Then
            Party.CloseMe = False
            Party.InvFlag = True
            ' The last help value is taken as the party id and the one before it as the type id,
            ' so HelpValues needs at least two entries; a non-empty Text does not by itself
            ' guarantee that.
            Party.PartyID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1)
            Party.PartyTypeID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 2)
            Party.Show()
        Else
            MsgBox("Please select party from help for Editing !", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub btnAddExpense_Click(sender As Object, e As EventArgs) Handles btnAddExpense.Click
        Party.CloseMe = False
        Party.InvFlag = True
        ' Capital expenditure opens the form with the fixed-asset type and every other option uses
        ' the expense type.
        Party.PartyTypeID = IIf(OptFlag = OPTCAPITALEXPENDITURE, T_FIXEDASSET, T_EXPENSE)
        Party.Show()
    End Sub
    Private Sub btnEditExpense_Click(sender As Object, e As EventArgs) Handles btnEditExpense.Click
        If TxtExpendAc.Text.Trim <> "" Then
            Party.CloseMe = False
            Party.InvFlag = True
            Party.PartyID = TxtExpendAc.HelpValues(TxtExpendAc.HelpValues.Length - 1)
            Party.PartyTypeID = TxtExpendAc.HelpValues(TxtExpendAc.HelpValues.Length - 2)
            Party.Show()
        Else
            MsgBox("Please select party from help for Editing !", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub btnInvoiceSqNo_Click(sender As Object, e As EventArgs) Handles btnInvoiceSqNo.Click
        Dim I As Integer = 0, tDoCNo As String = ""
        ' GBILLPAD is the target width. For example, with width 5 a DOCNO of "42" becomes "00042",
        ' and numbers already that long are left alone.
        If MsgBox("Would you like to update Document number of " & GSetupArr(GBILLPAD) & " character with padding of '0'", MsgBoxStyle.YesNo Or _
                  MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "DOCUMENT NUMBER UPDATE") = MsgBoxResult.Yes Then
            For I = 0 To DGrdLst.RowCount - 1
                If Len(DGrdLst.Item(DgDOCNO.Name, I).Value) < GSetupArr(GBILLPAD) Then
                    tDoCNo = Padl(DGrdLst.Item(DgDOCNO.Name, I).Value, GSetupArr(GBILLPAD), "0"c)
                    ' Each row is updated by its SRNO on its own, and the grid is refilled only
                    ' after the loop so it shows the new numbers.
                    DBQuery(structY.Con, "UPDATE GEXPENDITURE SET DOCNO = '" & tDoCNo.Replace("'", "''") & "' WHERE SRNO = " & DGrdLst.Item(DgSRNO.Name, I).Value, True, True, "")
                End If
            Next
            FillGrid()
        End If
    End Sub

    ''' <summary>
    ''' Both rounding combos trigger the same recalculation of totals.
    ''' </summary>
    Private Sub cboRndType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRndType.SelectedIndexChanged, CboTaxRndOffVal.SelectedIndexChanged
        Call CalTotAdvance()
    End Sub

    ''' <summary>
    ''' Returns the amount to add to ActVal to reach a whole number. RndType 0 rounds to nearest, 1
    ''' rounds up and 2 rounds down. For example, 12.30 gives -0.30, 0.70 and -0.30, and 12.70 under
    ''' type 0 gives +0.30. Whole numbers and unknown types give 0.
    ''' </summary>
    Function CalRndOffVal(ActVal As Double, Optional RndType As Integer = 0) As Double
        Dim CalValue As Double = 0.0
        ' Floor keeps the fraction in [0,1) even for negatives. For example, -2.3 gives 0.7, so
        ' type 0 returns +0.3 and the total becomes -2.0.
        CalValue = ActVal - Math.Floor(ActVal)
        If CalValue > 0 Then
            Select Case RndType
                Case 0 'Near
                    If CalValue >= 0.5 Then
                        CalValue = 1 - CalValue
                    Else
                        CalValue = -CalValue
                    End If
                Case 1 'Out Of
                    CalValue = 1 - CalValue
                Case 2 'Into
                    CalValue = -CalValue
                Case Else
                    CalValue = 0.0
            End Select
        End If
        ' Rounding to two places removes float noise such as 12.3 - 12 = 0.30000000000000071.
        CalRndOffVal = Math.Round(CalValue, 2)
    End Function
    Private Sub TxtExpendAc_Leave(sender As Object, e As EventArgs) Handles TxtExpendAc.Leave
        ' Runs only for new entries, so opening a saved record does not overwrite its stored type.
        If ModifyFlag = False And TxtExpendAc.Text.Trim <> "" Then
            Dim tExType As Integer = 0
            tExType = GetValue(structC.Con, "SELECT extype FROM PARTY WHERE SRNO = " & TxtExpendAc.HelpValues(TxtExpendAc.HelpValues.Length - 1), False)
            If tExType = 4 Then
                cboExType.SelectedIndex = 0
                CboCategory.SelectedIndex = 1
            Else
                Try
                    ' The stored extype is used directly as the combo index, and a value outside
                    ' the list falls back to index 0 through the catch.
                    cboExType.SelectedIndex = tExType
                Catch ex As Exception
                    cboExType.SelectedIndex = 0
                End Try
            End If
        End If
    End Sub

    Private Sub btnTransSave_Click(sender As Object, e As EventArgs) Handles btnTransSave.Click
        ' SaveFlag True means a new book row must be inserted; False means the existing linked row
        ' tBLINK is updated in place.
        Dim tBLINK As Integer = 0, SaveFlag As Boolean = False
        'IF MODIFY REMOVE FIRST
        Try
            If ModifyFlag Then
                tBLINK = GetValue(structY.Con, "SELECT BLINK FROM GEXPENDITURE WHERE SRNO = " & TabId, False)
                If tBLINK > 0 Then
                    ' BCFLAG 1 means the link points into BBOOK and any other value means CBOOK,
                    ' matching the 1 and 2 written after posting.
                    Dim tTABLE As String = IIf(GetValue(structY.Con, "SELECT BCFLAG FROM GEXPENDITURE WHERE SRNO = " & TabId, False) = 1, "BBOOK", "CBOOK")
                    ' If the linked row no longer exists, a new one is inserted instead.
                    If GetValue(structY.Con, "SELECT SRNO FROM " & tTABLE & " WHERE SRNO = " & tBLINK, False) > 0 Then
                        Dim tPARTY As Integer = GetValue(structY.Con, "SELECT PARTY FROM " & tTABLE & " WHERE SRNO = " & tBLINK, False)
                        Dim tBANK As Integer = GetValue(structY.Con, "SELECT BANK FROM " & tTABLE & " WHERE SRNO = " & tBLINK, False)
                        ' tAMT is the previously posted amount, so the reversal below subtracts
                        ' exactly what was added last time.
                        Dim tAMT As Double = GetValue(structY.Con, "SELECT PAMOUNT FROM " & tTABLE & " WHERE SRNO = " & tBLINK, False)
                        ' These undo the postings made below (party debit, bank or cash credit),
                        ' so they must run before the new amount is posted, or the balances count
                        ' the payment twice. They run only when the amount is removed or posted again.
                        If chkRemoveRecord.Checked Or (CheckBox3.Checked And TxtClrBank1.Text.Trim <> "" And TxtClrAmt1.Value > 0) Then
                            PostEntToBal(tPARTY, DEBIT, SUBTRACT, tAMT)
                            PostEntToBal(tBANK, CREDIT, SUBTRACT, tAMT)
                            LedgBackEff(IIf(tTABLE = "BBOOK", L_BANK, L_CASH), tBLINK)
                        End If
                        ' Only with "remove" ticked, or when the payment moves to the other book,
                        ' is the linked row deleted and BLINK cleared.
                        ' Otherwise SaveFlag stays False and the same row is updated.
                        If chkRemoveRecord.Checked Or (CheckBox3.Checked And TxtClrBank1.Text.Trim <> "" And TxtClrAmt1.Value > 0 And (tTABLE = "BBOOK") <> RdNBank.Checked) Then
                            ' tBLINK keeps the deleted id, but SaveFlag True makes the insert
                            ' below replace it with a fresh one.
                            DBQuery(structY.Con, "DELETE FROM " & tTABLE & " WHERE SRNO = " & tBLINK, True, True, "")
                            DBQuery(structY.Con, "UPDATE GEXPENDITURE SET BLINK = 0 WHERE SRNO = " & TabId, True, True, "")
                            SaveFlag = True
                        End If
                    Else
                        SaveFlag = True
                    End If
                Else
                    SaveFlag = True
                End If
            Else
                SaveFlag = True
            End If
        Catch
            ' An error here stops the save before anything new is posted.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            Exit Sub
        End Try
        If CheckBox3.Checked Then
            ' With "remove" ticked, only the reversal and deletion above take effect and nothing
            ' is posted again.
            If TxtClrBank1.Text.Trim <> "" And TxtClrAmt1.Value > 0 And chkRemoveRecord.Checked = False Then
                ' The bank or cash account id is the last help value, and a non-positive id skips
                ' posting.
                Dim tBANK As Integer = TxtClrBank1.HelpValues(TxtClrBank1.HelpValues.Length - 1)
                If tBANK > 0 Then
                    ' Maps combo index 1 to 3, 2 to 2 and 3 to 1; any other index stores 0.
                    Dim lEXTYPE As Integer = IIf(cboExType.SelectedIndex = 1, 3, IIf(cboExType.SelectedIndex = 2, 2, IIf(cboExType.SelectedIndex = 3, 1, 0)))
                    If RdNBank.Checked Then
                        If SaveFlag Then
                            ' A new row is created as SRNO, BANK and FLG first, and the remaining
                            ' columns are filled by the updates that follow.
                            tBLINK = GetNextId(structY.Con, "BBook", -1)
                            DBQuery(structY.Con, "INSERT INTO BBook (SRNO,BANK,FLG) VALUES (" & tBLINK & "," & tBANK & "," & BCHEQUE_CPAID & ")", False, True, " SRNO=" & tBLINK)
                            DBQuery(structY.Con, "UPDATE BBook SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[ADATE] = '" & DtDATE.SetDateInSaveFormat & "',[SLIPNO] = '' WHERE [SRNO] = " & tBLINK, False, True, "")
                        End If
                        ' This update runs for new and reused rows alike, so a reused row is
                        ' overwritten with the current values. Single quotes are doubled for the
                        ' SQL literal. PARTYPTY is "Supplier" only for T_SUPPLIER and otherwise
                        ' "Customer".
                        DBQuery(structY.Con, "UPDATE BBook SET [CHQNO] = '" & TxtCHQNO.Text.Replace("'", "''") & "',[PARTY] = " & PartyID & ",[TYPE] = " & Me.PartyTypeID & " ,[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',[PARTYPTY] = '" _
                                & IIf(PartyTypeID = T_SUPPLIER, "Supplier", "Customer") & "'," & "[PAMOUNT] = " & TxtClrAmt1.Value & ",[AMOUNT] = " & TxtClrAmt1.Value & "," & "[OBANK] = '" & Me.TxtOBANK.Text.Trim.Replace("'", "''") & "',[OCITY] = '" & Me.cboOcity.Text.Trim.Replace("'", "''") & "',[REMARK] = '" & txtclrRem.Text.Trim.Replace("'", "''") & "'," _
                                & "EXTYPE = " & lEXTYPE & ",BTYPE = " & CboBTYPE.SelectedIndex & "" & " WHERE [SRNO] = " & tBLINK, False, True, "")
                        ' CMONTH is stored so the month filter below can select the row.
                        DBQuery(structY.Con, "UPDATE BBOOK SET CMONTH = " & GetMon(DtDATE.Text, False) & " WHERE [SRNO] = " & tBLINK, False, True, "")
                        'post
                        PostEntToBal(PartyID, DEBIT, ADDITION, TxtClrAmt1.Value)
                        PostEntToBal(tBANK, CREDIT, ADDITION, TxtClrAmt1.Value)
                        ' The ten slots are addressed by the L* index constants. LLINK ties the
                        ' ledger entry to the book row so LedgBackEff can undo it by that id.
                        Dim tLedgArr(9) As Object
                        tLedgArr(LDATE) = DtDATE.SetDateInSaveFormat
                        tLedgArr(LADATE) = ""
                        tLedgArr(LDBACC) = PartyID
                        tLedgArr(LAMNT) = TxtClrAmt1.Value
                        tLedgArr(LREFNO) = TxtCHQNO.Text.Trim
                        tLedgArr(LCRACC) = tBANK
                        tLedgArr(LREMARK) = txtclrRem.Text.Trim()
                        tLedgArr(LLINK) = tBLINK
                        ' The posting uses the bank ledger kind, the same kind the reversal passes
                        ' for BBOOK rows.
                        PostToLedg(tLedgArr, False, L_BANK)
                    Else
                        ' The cash path repeats the bank path against CBook, without slip number,
                        ' bank name or city columns, and posts to the cash ledger.
                        If SaveFlag Then
                            tBLINK = GetNextId(structY.Con, "CBook", -1)
                            DBQuery(structY.Con, "INSERT INTO CBook (SRNO,BANK,FLG) VALUES (" & tBLINK & "," & tBANK & "," & BCHEQUE_CPAID & ")", True, True, " SRNO=" & tBLINK)
                            DBQuery(structY.Con, "UPDATE CBook SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[ADATE] = '" & DtDATE.SetDateInSaveFormat & "' WHERE [SRNO] = " & tBLINK, True, True, "")
                        End If
                        DBQuery(structY.Con, "UPDATE CBook SET [CHQNO] = '" & TxtCHQNO.Text.Replace("'", "''") & "',[PARTY] = " & PartyID & ",[TYPE] = " & Me.PartyTypeID & " ,[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',[PARTYPTY] = '" _
                                & IIf(PartyTypeID = T_SUPPLIER, "Supplier", "Customer") & "'," & "[PAMOUNT] = " & TxtClrAmt1.Value & ",[AMOUNT] = " & TxtClrAmt1.Value & "," _
                                & "[REMARK] = '" & txtclrRem.Text.Trim.Replace("'", "''") & "'," & "EXTYPE = " & lEXTYPE & ",BTYPE = " & CboBTYPE.SelectedIndex & "" & " WHERE [SRNO] = " & tBLINK, True, True, "")
                        DBQuery(structY.Con, "UPDATE CBOOK SET CMONTH = " & GetMon(DtDATE.Text, False) & " WHERE [SRNO] = " & tBLINK, False, True, "")
                        'post
                        PostEntToBal(PartyID, DEBIT, ADDITION, TxtClrAmt1.Value)
                        PostEntToBal(tBANK, CREDIT, ADDITION, TxtClrAmt1.Value)
                        Dim tLedgArr(9) As Object
                        tLedgArr(LDATE) = DtDATE.SetDateInSaveFormat
                        tLedgArr(LADATE) = ""
                        tLedgArr(LDBACC) = PartyID
                        tLedgArr(LAMNT) = TxtClrAmt1.Value
                        tLedgArr(LREFNO) = TxtCHQNO.Text.Trim
                        tLedgArr(LCRACC) = tBANK
                        tLedgArr(LREMARK) = txtclrRem.Text.Trim()
                        tLedgArr(LLINK) = tBLINK
                        PostToLedg(tLedgArr, False, L_CASH)
                    End If
                    ' Recording the link and the book (1 bank, 2 cash) is what lets the next
                    ' modify find, reverse and delete this entry.
                    DBQuery(structY.Con, "UPDATE GEXPENDITURE SET BLINK = " & tBLINK & ",BCFLAG=" & IIf(RdNBank.Checked = True, 1, 2) & " WHERE SRNO = " & TabId, False, True, "")
                End If
            End If
        End If
        ' The grid is refreshed and the view returns to it even when nothing was posted.
        BtnClrBank_Click(sender, e)
    End Sub

    Private Sub BtnClrBank_Click(sender As Object, e As EventArgs) Handles BtnClrBank.Click
        Call FillGrid()
        Call BackToGrid()
    End Sub

    Private Sub RdNBank_CheckedChanged(sender As Object, e As EventArgs) Handles RdNBank.CheckedChanged, RdNCash.CheckedChanged
        ' The account help is limited to cash or bank accounts, and the text is cleared because an
        ' account picked under the other type would no longer fit.
        TxtClrBank1.DbCondition = "TYPE=" & IIf(RdNCash.Checked = True, T_CASH, T_BANK)
        TxtClrBank1.Text = ""
        Me.LblNCHQNO.Text = IIf(RdNBank.Checked, "Cheque No.", "Voucher No.")
        ' The bank name and city fields apply only to bank payments.
        LblOBANK.Visible = RdNBank.Checked
        LblOCITY.Visible = RdNBank.Checked
        TxtOBANK.Visible = RdNBank.Checked
        cboOcity.Visible = RdNBank.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        pnlBankCash.Enabled = CheckBox3.Checked
        If CheckBox3.Checked = False And ModifyFlag = True Then
            ' The remove option appears only when modifying with the bank/cash box unticked and an
            ' existing link present.
            chkRemoveRecord.Visible = IIf(GetValue(structY.Con, "SELECT BLINK FROM GEXPENDITURE WHERE SRNO = " & TabId, False) > 0, True, False)
        Else
            chkRemoveRecord.Visible = False
        End If
    End Sub

    Private Sub cboOcity_KeyDown(sender As Object, e As KeyEventArgs) Handles cboOcity.KeyDown, TxtOBANK.KeyDown, RdNCash.KeyDown, RdNBank.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub CboAMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboAMonth.SelectedIndexChanged
        ' The fragment holds the month condition for the grid query. Index 0 means no filter.
        ' Indexes 1 to 9 map to months 4 to 12 and 10 to 12 map to months 1 to 3, so index 1 gives
        ' 4 and index 10 gives 1. Indexes 13 to 16 select three-month groups.
        AMonthCondStr = ""
        If CboAMonth.SelectedIndex > 0 Then
            If CboAMonth.SelectedIndex = 13 Then
                AMonthCondStr = " AND (CMONTH = 4 OR CMONTH = 5 OR CMONTH = 6)"
            ElseIf CboAMonth.SelectedIndex = 14 Then
                AMonthCondStr = " AND (CMONTH = 7 OR CMONTH = 8 OR CMONTH = 9)"
            ElseIf CboAMonth.SelectedIndex = 15 Then
                AMonthCondStr = " AND (CMONTH = 10 OR CMONTH = 11 OR CMONTH = 12)"
            ElseIf CboAMonth.SelectedIndex = 16 Then
                AMonthCondStr = " AND (CMONTH = 1 OR CMONTH = 2 OR CMONTH = 3)"
            Else
                AMonthCondStr = " AND CMONTH = " & CboAMonth.SelectedIndex + IIf(CboAMonth.SelectedIndex > 9, -9, 3)
            End If
        End If
        FillGrid()
    End Sub
End Class
End Namespace
