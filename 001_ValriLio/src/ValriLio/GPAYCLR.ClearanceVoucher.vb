' Records the payment vouchers that clear a single commission entry and keeps that entry's
' cleared, pending and status figures in line with them. BtnBClr_Click copies the selected DGrdLst
' row into the totals fields and loads its GVPAID vouchers through FillVPaidGrid. New, modify and
' save actions write GVPAID rows and refresh one grid row through UpdtDgVPaid. CalVPaidTotal turns
' the grid amounts into cleared, pending and status values. The back button writes those values to
' DGrdLst and GINVPAID. IPAIDTabID (the parent entry) and VPaidTabID (the current voucher) are
' shared form state that nearly every method reads.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GPAYCLR
    Inherits System.Windows.Forms.Form

    Private Sub BtnBClr_Click(sender As Object, e As EventArgs) Handles BtnBClr.Click
        ' IPAIDTabID must be set before FillVPaidGrid runs, because that query uses it as the
        ' SLINK filter.
        IPAIDTabID = DGrdLst.CurrentRow.Cells(DgCSrNo.Name).Value
        TxtAgCommAmt.Text = DGrdLst.CurrentRow.Cells(DgCAgComm.Name).Value
        TxtPAgDed.Text = DGrdLst.CurrentRow.Cells(DgPAGDED.Name).Value
        TxtPCLRAMT.Text = DGrdLst.CurrentRow.Cells(DgPCLRAMT.Name).Value
        TxtPendingAmt.Text = DGrdLst.CurrentRow.Cells(DgPPendAmt.Name).Value
        ' The stored status code picks the radio button; any value other than FULLYCLR or PARTCLR
        ' shows as pending.
        Select Case DGrdLst.CurrentRow.Cells(DgSTATUS.Name).Value
            Case FULLYCLR : RdFully.Checked = True
            Case PARTCLR : RdPartly.Checked = True
            Case Else : RdPending.Checked = True
        End Select

        IPModifyFlag = False
        VPaidTabID = 0
        DtIDate.Text = ""
        TxtIAMOUNT.Text = 0
        TxtIRemark.Text = ""

        TxtClrBank.Text = ""
        RdBank.Checked = True
        ' Index 0 is the blank entry that RdBank_CheckedChanged inserts, so the account starts
        ' unselected.
        CboBank.SelectedIndex = 0
        TxtClrBank.DbSourcePath = YEARPATH

        ' The detail panel sits over the disabled list until BtnBackpClrDetGrid_Click re-enables
        ' the list and hides the panel.
        PnlClrDetGrid.Enabled = False
        PnlClrDetail.Visible = True
        PnlClrDetail.BringToFront()

        FillVPaidGrid()
    End Sub

    Private Sub BtnpClrNew_Click(sender As Object, e As EventArgs) Handles BtnpClrNew.Click
        VPaidTabID = 0
        IPModifyFlag = False

        DtIDate.Text = ""
        TxtIAMOUNT.Text = 0
        TxtIRemark.Text = ""

        TxtClrBank.Text = ""
        RdBank.Checked = True
        CboBank.SelectedIndex = 0

        ' In add mode the position points one past the last row, where UpdtDgVPaid will append the
        ' new voucher.
        IProwid = DgIPaid.RowCount
        IPcolid = DgIPaid.Columns(DgIDate.Name).Index

        PnlClrVchrEntry.Enabled = True
        PnlClrVchrGrid.Enabled = False

        DtIDate.Focus()
    End Sub

    Private Sub BtnpClrMod_Click(sender As Object, e As EventArgs) Handles BtnpClrMod.Click
        IPModifyFlag = True
        If Not IsNothing(DgIPaid.CurrentCell) Then
            IProwid = DgIPaid.CurrentCell.RowIndex
            IPcolid = DgIPaid.CurrentCell.ColumnIndex
        End If
        ' IPModifyFlag must be True before saving so that BtnpClrDetSave_Click updates the row at
        ' VPaidTabID instead of inserting a new one.
        ShowVPaidRecord()
        PnlClrVchrEntry.Enabled = True
        PnlClrVchrGrid.Enabled = False

        DtIDate.Focus()
    End Sub

    Private Sub BtnpClrRem_Click(sender As Object, e As EventArgs) Handles BtnpClrRem.Click
        Try
            DgIPaid.Focus()
            ' There are two separate Yes prompts, and No is the default button on both, so an
            ' accidental Enter deletes nothing.
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                    VPaidTabID = DgIPaid.CurrentRow.Cells(DgISrNo.Name).Value
                    DBQuery(structY.Con, ("DELETE FROM GVPAID WHERE [SRNO] = " & VPaidTabID), True, True, "")
                    IProwid = DgIPaid.CurrentRow.Index
                    DgIPaid.Rows.RemoveAt(IProwid)
                    ' The totals and status are recalculated at once from the remaining rows, but
                    ' they reach GINVPAID only when the user goes back to the list.
                    CalVPaidTotal()
                    DisableCtrlIP()
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        DgIPaid.Focus()
    End Sub

    ''' <summary>
    ''' There are two modes. FillVPaidGrid passes a row index and its own open reader, which this
    ''' method only reads. With no reader, it queries the voucher at VPaidTabID itself, appending a
    ''' row in add mode or reusing the current row in modify mode, and then disposes that query and
    ''' refreshes the buttons.
    ''' </summary>
    Private Sub UpdtDgVPaid(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim pCmd As OleDbCommand = Nothing
        Dim LTID As Integer = VPaidTabID

        Try
            If IsNothing(pDr) Then
                If Not IPModifyFlag Then ' IF ADD NEW MODE
                    DgIPaid.Rows.Add(1)
                    i = DgIPaid.RowCount - 1
                    ' The new row is tagged with the id first, because the SELECT below reads SRNO
                    ' back from this cell.
                    DgIPaid.Item(DgISrNo.Name, i).Value = LTID
                Else
                    i = DgIPaid.CurrentCell.RowIndex
                End If
                pCmd = New OleDbCommand(("SELECT * FROM GVPAID WHERE FLAG = " & IPFlag & " AND SRNO = " & DgIPaid.Item(DgISrNo.Name, i).Value), structY.Con)
                pDr = pCmd.ExecuteReader()
                pDr.Read()
            End If
            ' Guards against a missing record; the row is then left with only its SRNO set.
            If pDr.HasRows Then
                DgIPaid.Rows(i).Cells(DgISrNo.Name).Value = pDr.Item("SRNO")
                DgIPaid.Rows(i).Cells(DgISLINK.Name).Value = pDr.Item("SLINK")
                DgIPaid.Rows(i).Cells(DgIFLAG.Name).Value = pDr.Item("FLAG")
                DgIPaid.Rows(i).Cells(DgIDate.Name).Value = DtIDate.SetDateInShowFormat(pDr.Item("Date"), True)
                DgIPaid.Rows(i).Cells(DgIAmount.Name).Value = pDr.Item("Amount")
                DgIPaid.Rows(i).Cells(DgIREMARK.Name).Value = pDr.Item("Remark")
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' pCmd is only set when this method opened its own reader, so a caller's reader is never
        ' disposed here.
        If Not IsNothing(pCmd) Then
            Dim pCon As OleDbConnection = Nothing
            DisposeCmd(pCmd, pDr, pCon)
            DisableCtrlVPaid()
        End If
    End Sub

    ''' <summary>
    ''' Example: commission 1000, deduction 100 and vouchers 300 + 200 give cleared 500, pending 400
    ''' and Partly, because 600 is below 1000. With zero commission and nothing paid, 0 &gt;= 0
    ''' selects Fully.
    ''' </summary>
    Private Sub CalVPaidTotal()
        Dim totAmt As Double

        For i As Integer = 0 To DgIPaid.RowCount - 1
            totAmt += DgIPaid("DgIAmount", i).Value
        Next
        TxtPCLRAMT.Text = totAmt
        TxtPendingAmt.Text = TxtAgCommAmt.Value - TxtPAgDed.Value - TxtPCLRAMT.Value
        If (TxtPCLRAMT.Value + TxtPAgDed.Value >= TxtAgCommAmt.Value) Then
            RdFully.Checked = True
        ElseIf (TxtPCLRAMT.Value + TxtPAgDed.Value > 0) Then
            RdPartly.Checked = True
        Else
            RdPending.Checked = True
        End If
    End Sub
    Sub FillVPaidGrid()
        Dim pCmd As OleDbCommand = Nothing
        Dim pDr As OleDbDataReader = Nothing
        Try
            Dim pBS As New BindingSource
            Dim i As Integer = 0

            ' Only vouchers of this form's IPFlag that are linked to the selected entry are
            ' loaded, newest date first.
            pCmd = New OleDbCommand("SELECT * FROM GVPAID WHERE FLAG = " & IPFlag & " AND SLINK = " & IPAIDTabID & " ORDER BY DATE DESC", structY.Con)
            pDr = pCmd.ExecuteReader()

            DgIPaid.Rows.Clear()
            While pDr.Read                                 'UPDATE DGVLIST
                DgIPaid.Rows.Add(1)
                ' The row is added before the call because UpdtDgVPaid writes into row i and only
                ' appends rows when no reader is passed.
                UpdtDgVPaid(i, pDr)
                i += 1
            End While
            pDr.Close()
            pCmd.Dispose()
            DisableCtrlVPaid()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GVPAID")
            If Not IsNothing(pDr) Then pDr.Close()
            If Not IsNothing(pCmd) Then pCmd.Dispose()
        End Try
        DgIPaid.Focus()
    End Sub
    Private Sub DisableCtrlVPaid()
        ' An empty grid disables modify and remove but leaves the New button as it was.
        If DgIPaid.Rows.Count <= 0 Then
            BtnpClrMod.Enabled = False
            BtnpClrRem.Enabled = False
        Else
            BtnpClrNew.Enabled = True
            BtnpClrMod.Enabled = True
            BtnpClrRem.Enabled = True
        End If
    End Sub
    Private Sub BtnBackpClrDetGrid_Click(sender As Object, e As EventArgs) Handles BtnBackpClrDetGrid.Click

        CalVPaidTotal()
        DGrdLst.CurrentRow.Cells(DgPAGDED.Name).Value = TxtPAgDed.Value
        DGrdLst.CurrentRow.Cells(DgPCLRAMT.Name).Value = TxtPCLRAMT.Value
        DGrdLst.CurrentRow.Cells(DgPPendAmt.Name).Value = TxtPendingAmt.Value
        ' Status code and letter come from the radio buttons that CalVPaidTotal has just set: F
        ' for fully, P for partly, blank for pending.
        DGrdLst.CurrentRow.Cells(DgSTATUS.Name).Value = IIf(RdFully.Checked, FULLYCLR, IIf(RdPartly.Checked, PARTCLR, NOCLR))
        DGrdLst.CurrentRow.Cells(DgStatusStr.Name).Value = IIf(RdFully.Checked, "F", IIf(RdPartly.Checked, "P", ""))

        ' The recalculated figures are saved to the parent GINVPAID row so the list and the
        ' database agree.
        DBQuery(structY.Con, "UPDATE GINVPAID SET [STATUS] = " & DGrdLst.CurrentRow.Cells(DgSTATUS.Name).Value & "," & "[PAGDED] = " & DGrdLst.CurrentRow.Cells(DgPAGDED.Name).Value & ", [PCLRAMT] = " & DGrdLst.CurrentRow.Cells(DgPCLRAMT.Name).Value & ", [PPENDAMT] = " & DGrdLst.CurrentRow.Cells(DgPPendAmt.Name).Value & "," & "[STATUSSTR]='" & DGrdLst.CurrentRow.Cells(DgStatusStr.Name).Value & "'" & " WHERE [SRNO] = " & IPAIDTabID, True, True, "")

        PnlClrDetGrid.Enabled = True
        PnlClrDetail.Visible = False
        DGrdLst.Focus()
    End Sub
    Private Sub BtnpClrDetSave_Click(sender As Object, e As EventArgs) Handles BtnpClrDetSave.Click
        Dim pStrf As String = ""
        Try
            ' Checks run in order (date, non-zero amount, account, cheque or voucher number), and
            ' the first failure focuses its field and stops the save.
            If DtIDate.IsBlankDate(pStrf, False) Then
                MsgBox("PLEASE ENTER PAYMENT CLEARANCE DATE !", vbOKOnly + MsgBoxStyle.Information)
                DtIDate.Focus()
                Exit Sub
            End If
            If TxtIAMOUNT.Value = 0 Then
                MsgBox("PLEASE ENTER PAID AMOUNT !", vbOKOnly + MsgBoxStyle.Information, "ERROR")
                TxtIAMOUNT.Focus()
                Exit Sub
            End If
            If CboBank.Text.Trim = "" Then
                MsgBox("PLEASE ENTER " & IIf(RdCash.Checked, "CASH A/C", "BANK A/C") & " !", vbOKOnly + MsgBoxStyle.Information, "ERROR")
                CboBank.Focus()
                Exit Sub
            End If
            If TxtClrBank.Text.Trim = "" Then
                MsgBox("PLEASE ENTER " & IIf(RdCash.Checked, "VOUCHER NO.", "CHEQUE NO.") & " !", vbOKOnly + MsgBoxStyle.Information, "ERROR")
                TxtClrBank.Focus()
                Exit Sub
            End If

            If Not IPModifyFlag Then ' IF ADD NEW MODE
                ' A new voucher first gets a key row carrying SRNO, FLAG and the SLINK to the
                ' parent entry; the UPDATEs below then fill both new and modified rows the same
                ' way.
                VPaidTabID = GetNextId(structY.Con, "GVPAID", -1)
                DBQuery(structY.Con, "INSERT INTO GVPAID (SRNO,FLAG,SLINK) VALUES (" & VPaidTabID & "," & IPFlag & "," & IPAIDTabID & ")", True, True, "") ' NEW RECORD
            End If

            ' The party type is read from PARTY over the structC connection, while the voucher
            ' itself is written over structY.
            DBQuery(structY.Con, "UPDATE GVPAID SET [PARTYNM] = '" & TxtCSupnm.Text.Replace("'", "''") & "',[PARTYPTY] = '" & GetValue(structC.Con, "SELECT PTYPE FROM PARTY WHERE SRNO = " & SupId, True) & "'," &
             "[REFNO] = '" & DGrdLst.CurrentRow.Cells("DgCVoucherNo").Value & "', [DATE] = '" & DtIDate.SetDateInSaveFormat & "', [AMOUNT] = " & TxtIAMOUNT.Value & "," &
              "[REMARK] = '" & TxtIRemark.Text.Trim.Replace("'", "''") & "'" & " WHERE [SRNO] = " & VPaidTabID, True, True, "")
            ' BOPT is 2 for cash and 1 for bank, and ShowVPaidRecord reads it back the same way.
            DBQuery(structY.Con, "UPDATE GVPAID SET [BOPT] = " & IIf(RdCash.Checked, 2, 1) & " WHERE [SRNO] = " & VPaidTabID, False, True, "")
            ' Combo items are built with a 100-wide name column, so the text from position 103 is
            ' read as the account SRNO; the blank item is shorter and stores 0.
            If CboBank.Text.Length > 100 Then
                DBQuery(structY.Con, "UPDATE GVPAID SET [BOPTID] = " & Val(Mid(CboBank.Text, 103).Trim) & " WHERE [SRNO] = " & VPaidTabID, False, True, "")
            Else
                DBQuery(structY.Con, "UPDATE GVPAID SET [BOPTID] = 0" & " WHERE [SRNO] = " & VPaidTabID, False, True, "")
            End If
            If TxtClrBank.Text.Trim.Length > 0 Then
                ' BLINK takes the last value of the lookup selection in TxtClrBank.
                DBQuery(structY.Con, "UPDATE GVPAID SET [BLINK] = " & TxtClrBank.HelpValues(TxtClrBank.HelpValues.Length - 1) & " WHERE [SRNO] = " & VPaidTabID, False, True, "")
            Else
                DBQuery(structY.Con, "UPDATE GVPAID SET [BLINK] = 0" & " WHERE [SRNO] = " & VPaidTabID, False, True, "")
            End If

            ' IPModifyFlag and VPaidTabID still hold this save's mode and id, so the grid refresh
            ' appends or updates the right row.
            UpdtDgVPaid()
            CalVPaidTotal()
            BtnBackpClrDetEnt_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub BtnBackpClrDetEnt_Click(sender As Object, e As EventArgs) Handles BtnBackpClrDetEnt.Click
        PnlClrVchrEntry.Enabled = False
        PnlClrVchrGrid.Enabled = True
        DgIPaid.Focus()
    End Sub
    ''' <summary>
    ''' Moving through the grid loads each voucher into the entry fields, so the fields always show
    ''' the current row.
    ''' </summary>
    Private Sub DgIPaid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgIPaid.CellEnter
        ShowVPaidRecord()
    End Sub

    Private Sub DgIPaid_KeyDown(sender As Object, e As KeyEventArgs) Handles DgIPaid.KeyDown
        If DgIPaid.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If BtnpClrMod.Enabled Then
                    ' Marking the key handled stops the grid's default Enter move to the next row
                    ' before modify mode opens.
                    e.Handled = True
                    BtnpClrMod_Click(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub ShowVPaidRecord()
        ' Fails with an exception when the grid has no current row, for example when it is empty.
        VPaidTabID = DgIPaid.CurrentRow.Cells(DgISrNo.Name).Value
        DtIDate.Text = DgIPaid.CurrentRow.Cells(DgIDate.Name).Value
        TxtIAMOUNT.Text = DgIPaid.CurrentRow.Cells(DgIAmount.Name).Value
        TxtIRemark.Text = DgIPaid.CurrentRow.Cells(DgIREMARK.Name).Value

        Dim pCmd As OleDbCommand = Nothing
        Dim pDr As OleDbDataReader = Nothing
        Try
            pCmd = New OleDbCommand("SELECT BOPT,BOPTID,BLINK FROM GVPAID WHERE SRNO = " & VPaidTabID, structY.Con)
            pDr = pCmd.ExecuteReader
            Dim i As Integer

            pDr.Read()
            If pDr.HasRows Then
                ' The radio buttons are set before the combo search, because changing them refills
                ' CboBank and clears TxtClrBank through RdBank_CheckedChanged.
                RdBank.Checked = IIf(pDr(0) <> 2, True, False)
                RdCash.Checked = IIf(pDr(0) = 2, True, False)
                For i = 0 To CboBank.Items.Count - 1
                    ' The item whose SRNO part equals BOPTID is selected; with no match the
                    ' selection stays as it was.
                    If Mid(CboBank.Items(i), 103).Trim = pDr(1).ToString Then
                        CboBank.SelectedIndex = i
                        Exit For
                    End If
                Next
                TxtClrBank.SetHelpValue(pDr(2))
            Else
                TxtClrBank.Text = ""
                RdBank.Checked = True
                CboBank.SelectedIndex = -1
            End If
            Dim pCon As OleDbConnection = Nothing
            DisposeCmd(pCmd, pDr, pCon)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            If Not IsNothing(pDr) Then pDr.Close()
            If Not IsNothing(pCmd) Then pCmd.Dispose()
            TxtClrBank.Text = ""
            RdBank.Checked = True
            CboBank.SelectedIndex = -1
        End Try
    End Sub

    ''' <summary>
    ''' Handles both radio buttons, so one switch raises it twice, once for the button that is
    ''' cleared and once for the one that is checked. Each call reloads the list for whichever
    ''' button is checked.
    ''' </summary>
    Private Sub RdBank_CheckedChanged(sender As Object, e As EventArgs) Handles RdCash.CheckedChanged, RdBank.CheckedChanged

        If RdBank.Checked Then
            lblBank.Text = "Bank A/c"
            LblChqNo.Text = "Cheque No."
            ' The bank choice loads bank accounts and points the number lookup at BBOOK; the cash
            ' choice loads cash accounts and CBOOK.
            FillMultiList(structY.Con, "SELECT PARTYNM,SRNO FROM BALANCE WHERE TYPE=" & Transactions.T_BANK & " ORDER BY PARTYNM", CboBank, {100, 5}, False)
            TxtClrBank.DbTableName = "BBOOK"
        Else
            lblBank.Text = "Cash A/c"
            LblChqNo.Text = "Voucher No."
            FillMultiList(structY.Con, "SELECT PARTYNM,SRNO FROM BALANCE WHERE TYPE=" & Transactions.T_CASH & " ORDER BY PARTYNM", CboBank, {100, 5}, False)
            TxtClrBank.DbTableName = "CBOOK"
        End If
        TxtClrBank.Text = ""
        ' The blank first entry lets callers use index 0 for "no account selected".
        CboBank.Items.Insert(0, "")  ' BLANK BANK NAME ENTRY
        TxtClrBank.DbGridHeadText(0) = LblChqNo.Text
    End Sub

    Private Sub CboBank_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBank.KeyDown, RdCash.KeyDown, RdBank.KeyDown, RdFully.KeyDown, RdPartly.KeyDown, RdPending.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub TxtFSupnm_TextChanged(sender As Object, e As EventArgs) Handles TxtFSupnm.TextChanged
        FillIPAIDGrid()
    End Sub

    Private Sub TxtFCustNm_TextChanged(sender As Object, e As EventArgs) Handles TxtFCustNm.TextChanged
        FillIPAIDGrid()
    End Sub

    Private Sub CboBank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboBank.SelectedIndexChanged
        ' The lookup is limited to this supplier's received-payment entries and, once an account
        ' is chosen, to that account.
        TxtClrBank.DbCondition = "PARTY=" & SupId & " AND FLG=" & Transactions.BPAYSLIP_CRECEIVED
        If CboBank.Text.Length > 100 Then
            TxtClrBank.DbCondition &= " AND BANK=" & Val(Mid(CboBank.Text, 103).Trim)
        End If
    End Sub

    Private Sub TxtPAgDed_Leave(sender As Object, e As EventArgs) Handles TxtPAgDed.Leave
        ' Editing the deduction changes pending amount and status at once, without touching the
        ' vouchers.
        CalVPaidTotal()
    End Sub

    Private Sub ChkHalf_CheckedChanged(sender As Object, e As EventArgs) Handles ChkHalf.CheckedChanged
        ' The second-copy option is shown only with the half option and is cleared when hidden, so
        ' it never stays checked out of sight.
        ChkHalf2Copy.Visible = ChkHalf.Checked
        If Not ChkHalf.Checked Then
            ChkHalf2Copy.Checked = False
        End If
    End Sub
    Private Sub UpdtInvClrPendAmt()
        Try
            Dim pCmd As OleDbCommand = Nothing

            ' Collects the SRNO of every GNINVOICE row for the current supplier and customer.
            pCmd = New OleDbCommand("SELECT * FROM GNINVOICE WHERE SUPID=" & SupId & " AND CUSTID=" & CustID, structY.Con)
            Dim pDr As OleDbDataReader = pCmd.ExecuteReader()

            Dim Ids As New List(Of Integer)
            While pDr.Read                                 'UPDATE DGVLIST
                Ids.Add(pDr.Item("SRNO"))
            End While

            pDr.Close()
            pCmd.Dispose()
            ' Every invoice for this supplier and customer is recalculated (after the reader is
            ' closed, as the recalculation writes to the same database).
            For Each Id In Ids
                RectifyInvoiceClearance(Id)
            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
End Namespace
