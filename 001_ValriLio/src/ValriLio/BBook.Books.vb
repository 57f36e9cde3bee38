Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The layout step that InitializeComponent calls between parts 9 and 11: the list grid's
    ''' columns, the button row and the filter and clearance controls of the list panel.
    ''' </summary>
    Private Sub InitializeComponentPart10()
        Dim xCols As DataGridViewColumn() = {DgRCFLAG, DgNeedtoCheck, colOffClr, colValClr, colGSTClr, DgNotUpdt, DgBillNo, DgDATE, DDgDate, DgCHQNO, DgPARTYNM, DgPAMOUNT, DgAMOUNT, DgREMARK, DgSLIPNO, DgRCDATE, DgInvClr, DDgRCDATE, DgPARTYPTY, DgSRNO, DgTYPE, DgExecNm, DgPARTYID, DgTRTYPE, DgFLG, DgLINK, DgBANK, DgOBANK, DgOCITY, DgETYPE, DgADATE, DDgADATE, colPayRemark, DgBillVerify, DgIPendAmt, DgCHQTYPE, DgCHQTYPEStr, DgGDisc, DgIBank, DgIBankID, DgRcptNo1, PAYMNTYPE, RECEIVEDBY}
        Dim xShown As String() = {"DgRCFLAG", "DDgDate", "DgCHQNO", "DgPARTYNM", "DgPAMOUNT", "DgREMARK", "DgSRNO"}
        Dim xHeads As String() = {"C", "Chk", "O-C", "V-C", "G-C", "Not Updt", "Bill No", "Date", "Date", "Chq #", "Account", "Amount", "Amount", "Remark", "Slip#", "Clr. Date", "I-Clr", "Clr.Date", "Party Type", "SrNo", "Type", "Executive", "PARTY ID", "TRTYPE", "FLG", "LINK", "BANK ID", "OBANK", "OCITY", "ETYPE", "ADATE", "A.Date", "Payment Remark", "BillVerify", "IPENDAMT", "Chq Type", "Chq Type", "Disc", "I-Bank", "I-Bank ID", "Rcpt No", "Pay Type", "Received By"}
        Dim xNames As String() = {"DgRCFLAG", "DgNeedtoCheck", "colOffClr", "colValClr", "colGSTClr", "DgNotUpdt", "DgBillNo", "DgDATE", "DDgDate", "DgCHQNO", "DgPARTYNM", "DgPAMOUNT", "DgAMOUNT", "DgREMARK", "DgSLIPNO", "DgRCDATE", "DgInvClr", "DDgRCDATE", "DgPARTYPTY", "DgSRNO", "DgTYPE", "DgExecNm", "DgPARTYID", "DgTRTYPE", "DgFLG", "DgLINK", "DgBANK", "DgOBANK", "DgOCITY", "DgETYPE", "DgADATE", "DDgADATE", "colPayRemark", "DgBillVerify", "DgIPendAmt", "DgCHQTYPE", "DgCHQTYPEStr", "DgGDisc", "DgIBank", "DgIBankID", "DgRcptNo1", "PAYMNTYPE", "RECEIVEDBY"}
        ' The BBOOK fields the list is filled from (FillGrid); the shown dates are filled from DATE, RCDATE and ADATE.
        Dim xFields As String() = {"RCFLAG", "NEEDTOCHECK", "OCLR", "VCLR", "GCLR", "NOTUPDATE", "BILLNO", "DATE", "", "CHQNO", "PARTYNM", "PAMOUNT", "AMOUNT", "REMARK", "SLIPNO", "RCDATE", "INVCLR", "", "PARTYPTY", "SRNO", "TYPE", "EXECNM", "PARTY", "", "FLG", "LINK", "BANK", "OBANK", "OCITY", "", "ADATE", "", "PAYREMARK", "", "IPENDAMT", "CHQTYPE", "CHQTYPESTR", "", "IBANKNM", "BANK1", "RCPTNO1", "", "RECEIVEDBY"}
        For i As Integer = 0 To xCols.Length - 1
            xCols(i).Name = xNames(i) : xCols(i).DataPropertyName = xFields(i) : xCols(i).HeaderText = xHeads(i)
            xCols(i).Visible = Array.IndexOf(xShown, xCols(i).Name) >= 0
        Next
        DgRCFLAG.Width = 30 : DDgDate.Width = 75 : DgCHQNO.Width = 60 : DgPARTYNM.Width = 250 : DgPAMOUNT.Width = 90 : DgREMARK.Width = 200 : DgSRNO.Width = 50
        Me.DGrdLst.Columns.AddRange(xCols)
        Me.DGrdLst.AllowUserToAddRows = False : Me.DGrdLst.RowHeadersVisible = False
        Me.DGrdLst.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DGrdLst.SetBounds(3, 112, 789, 290)
        Me.PnlButtons.SetBounds(3, 405, 789, 70)
        Me.PnlButtons.Controls.AddRange(New Control() {BtnNew, BtnMod, BtnRem, BtnQry, BtnPrnt, BtnMBack, BtnPrintRec, btnSlipPrint, BtnBClr, BtnPrintChq, BtnPendingInv, btnClrRecty, btnMultiEntry, btnMMod, btnOldInvClear})
        ' Print Cheque shows in cheque mode beside ChequePrint.exe (Load); the buttons with no job stay hidden.
        BtnPrintChq.SetBounds(3, 2, 70, 63) : BtnPrintChq.Text = "Print" & vbCrLf & "Cheque" : BtnPrintChq.Visible = False
        BtnPendingInv.Visible = False : btnClrRecty.Visible = False : btnMMod.Visible = False
        btnMultiEntry.SetBounds(222, 2, 70, 63) : btnMultiEntry.Text = "Multi" & vbCrLf & "Entry"
        ' The old invoice clearance lies under the GST invoice clearance, as in the cash book.
        btnOldInvClear.SetBounds(294, 44, 73, 21) : btnOldInvClear.Text = "Old Invoice Clearance" : btnOldInvClear.Font = New Font("Arial", 6.0!)
        ' The filter row of the list panel.
        RdAAllParty.SetBounds(6, 40, 60, 20) : RdAAllParty.Text = "All"
        RdASelParty.SetBounds(70, 40, 70, 20) : RdASelParty.Text = "Party"
        TxtAParty.SetBounds(145, 40, 200, 21) : BtnAParty.SetBounds(348, 40, 25, 21)
        Label74.SetBounds(380, 42, 50, 18) : Label74.Text = "Month" : CboMonth.SetBounds(430, 40, 100, 21)
        Label73.SetBounds(535, 42, 50, 18) : Label73.Text = "Cleared" : CboCleared.SetBounds(585, 40, 60, 21)
        Label75.SetBounds(650, 42, 50, 18) : Label75.Text = "Clr.Mon" : cmbCMonth.SetBounds(700, 40, 90, 21)
        CboCleared.Items.AddRange({"All", "Yes", "No"}) : cmbCMonth.Items.AddRange({"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        LblTYPE.SetBounds(6, 66, 40, 18) : LblTYPE.Text = "Type" : CboPType.SetBounds(46, 64, 120, 21)
        Label78.SetBounds(170, 66, 50, 18) : Label78.Text = "B.Type" : CboFBTYPE.SetBounds(220, 64, 100, 21)
        Label74.Visible = True : CboFEXType.SetBounds(325, 64, 100, 21) : btnRefreshType.SetBounds(430, 64, 25, 21)
        Label76.SetBounds(460, 66, 50, 18) : Label76.Text = "Total" : TxtTotAmt.SetBounds(510, 64, 90, 21)
        Label77.SetBounds(605, 66, 50, 18) : Label77.Text = "Cleared" : TxtTotAmtClr.SetBounds(655, 64, 90, 21)
        lblCnt.SetBounds(6, 90, 40, 18) : lblCnt.Text = "Count" : txtTotCnt.SetBounds(46, 88, 60, 21)
        ChkAll.SetBounds(110, 90, 20, 18) : lblSelectRec.SetBounds(130, 90, 150, 18)
        Label1.SetBounds(290, 90, 50, 18) : Label1.Text = "Search" : TxtSearch.SetBounds(340, 88, 200, 21)
        ProgressBar1.SetBounds(550, 88, 240, 18) : ProgressBar1.Visible = False
        Me.PnlGrid.Controls.AddRange(New Control() {RdAAllParty, RdASelParty, TxtAParty, BtnAParty, Label74, CboMonth, Label73, CboCleared, Label75, cmbCMonth, LblTYPE, CboPType, Label78, CboFBTYPE, CboFEXType, btnRefreshType, Label76, TxtTotAmt, Label77, TxtTotAmtClr, lblCnt, txtTotCnt, ChkAll, lblSelectRec, Label1, TxtSearch, ProgressBar1})
        BtnClearance.SetBounds(560, 30, 100, 25) : BtnClearance.Text = "&Clear"
        btnAutoClearance.SetBounds(665, 30, 110, 25) : btnAutoClearance.Text = "&Auto Clear"
        btnCancel.SetBounds(560, 5, 100, 25) : btnCancel.Text = "Cancel"
        Me.pnlClearance.Controls.AddRange(New Control() {BtnClearance, btnAutoClearance, btnCancel})
    End Sub

    ''' <summary>
    ''' Opens a blank bank entry for the chosen bank.
    ''' </summary>
    Private Sub BTNNEW_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            If (OptionFlag = BPAYSLIP_CRECEIVED And LAddBank = False) Or (OptionFlag = BCHEQUE_CPAID And LAddBchq = False) Then
                MsgBox("You can not add detail !", MsgBoxStyle.Information) : Exit Sub
            End If
            LblNewMod.Text = "NEW ENTRY"
            ClearText(Me, Nothing)
            rowid = DGrdLst.RowCount : colid = DGrdLst.Columns(DDgDate.Name).Index
            BBookID = 0 : PartyID = 0 : PType = 0 : PTypeStr = "" : xBillId = 0 : xBillNo = ""
            ModifyFlag = False : InsertFlag = False
            If BankID > 0 Then If QuickEntry Then txtBanke.SetHelpValue(BankID) Else CboBank.SetHelpValue(BankID)
            DtDate.SetDateInShowFormat(DateTodayStr, False)
            TxtAMOUNT.Text = "0"
            PnlPaySlip.Visible = True : PnlPaySlip.BringToFront()
            PnlGrid.Enabled = False : btnULed1.Visible = False
            DtDate.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub btnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        Try
            If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
            If (OptionFlag = BPAYSLIP_CRECEIVED And LModBank = False) Or (OptionFlag = BCHEQUE_CPAID And LModBchq = False) Then
                MsgBox("You can not modify detail !", MsgBoxStyle.Information) : Exit Sub
            End If
            LblNewMod.Text = "MODIFY ENTRY"
            ModifyFlag = True
            If Not IsNothing(DGrdLst.CurrentCell) Then rowid = DGrdLst.CurrentCell.RowIndex : colid = DGrdLst.CurrentCell.ColumnIndex
            PnlPaySlip.Visible = True : PnlPaySlip.BringToFront()
            PnlGrid.Enabled = False : btnULed1.Visible = False
            ShowRecord()
            DtDate.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub btnPartyAdrBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPartyAdrBack.Click
        PnlAddDet.SendToBack()
        PnlAddDet.Visible = False
        pnlEntrMain.Enabled = True
    End Sub

    Private Sub btnPartyAddress_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPartyAddress.Click
        PnlAddDet.Visible = True
        PnlAddDet.BringToFront()
        pnlEntrMain.Enabled = False
        txtbuildno.Focus()
    End Sub

    Private Sub BtnPartyHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPartyHelp.Click
        If PartyID > 0 Then
            DgRowFocus(DgParty, DgParty.Columns(DgPName.Name).Index, DgParty.Columns(DgPSrNo.Name).Index, PartyID)
        ElseIf DgParty.RowCount > 0 Then
            DgParty.CurrentCell = DgParty(DgPName.Name, 0)
        End If
        PnlParty.Visible = True
        PnlParty.BringToFront()
        PnlPaySlip.Enabled = False : PnlMNew.Enabled = False
        DgParty.Focus()
    End Sub

    Private Sub BtnPartyBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPartyBack.Click
        TxtMSearch.Text = ""
        PnlParty.Visible = False
        If PnlMNew.Visible Then
            PnlMNew.Enabled = True
            DgNew.Focus()
        ElseIf PnlPaySlip.Visible Then
            cmbPcat.SelectedIndex = 0
            PnlPaySlip.Enabled = True
            CboParty.Focus()
        Else
            PnlGrid.Enabled = True
            TxtAParty.Focus()
        End If
    End Sub

    Private Sub DgParty_KeyDown(sender As Object, e As KeyEventArgs) Handles DgParty.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DgParty_CellDoubleClick(sender, Nothing)
        ElseIf e.KeyCode = Keys.Escape Then
            BtnPartyBack_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Opens the grid of several entries, each a row of date, number, party and amount.
    ''' </summary>
    Private Sub btnMultiEntry_Click(sender As Object, e As EventArgs) Handles btnMultiEntry.Click
        If CboBank.Text.Trim = "" Then MsgBox("PLEASE SELECT BANK FROM THE LIST !", MsgBoxStyle.Information) : CboBank.Focus() : Exit Sub
        DgNew.Rows.Clear()
        DgNew.Rows.Add(1)
        DgNew.Item(DgNDate.Name, 0).Value = SetDateInShowFormat(DateTodayStr)
        LblTotal.Text = "0"
        PnlMNew.Visible = True : PnlMNew.Enabled = True : PnlMNew.BringToFront()
        PnlGrid.Enabled = False : btnULed1.Visible = False
        DgNew.Focus()
    End Sub

    Private Sub BtnMENew_Click(sender As Object, e As EventArgs) Handles BtnMENew.Click
        Dim i As Integer = DgNew.Rows.Add(1)
        If i > 0 Then DgNew.Item(DgNDate.Name, i).Value = DgNew.Item(DgNDate.Name, i - 1).Value
        DgNew.CurrentCell = DgNew.Item(DgNDate.Name, i)
    End Sub

    ''' <summary>
    ''' Picks the party of the current row from the party list.
    ''' </summary>
    Private Sub BtnMEMod_Click(sender As Object, e As EventArgs) Handles BtnMEMod.Click
        If IsNothing(DgNew.CurrentRow) Then Exit Sub
        BtnPartyHelp_Click(sender, e)
    End Sub

    Private Sub BtnMERem_Click(sender As Object, e As EventArgs) Handles BtnMERem.Click
        If IsNothing(DgNew.CurrentRow) Then Exit Sub
        If DgNew.CurrentRow.IsNewRow Then Exit Sub
        DgNew.Rows.Remove(DgNew.CurrentRow)
        CalNewTotal()
    End Sub

    ''' <summary>
    ''' Saves every complete row of the grid as a bank entry of the chosen bank, through the
    ''' same save as the single entry.
    ''' </summary>
    Private Sub BtnMESave_Click(sender As Object, e As EventArgs) Handles BtnMESave.Click
        Dim xSaved As Integer = 0
        For i As Integer = 0 To DgNew.RowCount - 1
            If DgNew.Rows(i).IsNewRow Then Continue For
            If Val(DgNew.Item(DgNAmt.Name, i).Value & "") = 0 Or Val(DgNew.Item(DgNPartyId.Name, i).Value & "") = 0 Then Continue For
            ClearText(Me, Nothing)
            BBookID = 0 : ModifyFlag = False : InsertFlag = False
            If BankID > 0 Then If QuickEntry Then txtBanke.SetHelpValue(BankID) Else CboBank.SetHelpValue(BankID)
            DtDate.Text = DgNew.Item(DgNDate.Name, i).Value & ""
            TxtCHQNO.Text = DgNew.Item(DgNChqNo.Name, i).Value & ""
            PartyID = Val(DgNew.Item(DgNPartyId.Name, i).Value & "")
            PType = Val(DgNew.Item(DgNPType.Name, i).Value & "")
            PTypeStr = DgNew.Item(DgNPTypeStr.Name, i).Value & ""
            CboParty.Text = DgNew.Item(DgNParty.Name, i).Value & ""
            TxtAMOUNT.Text = Val(DgNew.Item(DgNAmt.Name, i).Value & "")
            TxtOBANK.Text = DgNew.Item(DgNOBank.Name, i).Value & ""
            cboOcity.Text = DgNew.Item(DgNOBranch.Name, i).Value & ""
            TxtREMARK.Text = Replace(DgNew.Item(DgNRem.Name, i).Value & "", "<\n>", vbCrLf)
            If SaveBBook() Then xSaved += 1
        Next
        MsgBox(xSaved & " entries saved.", MsgBoxStyle.Information)
        FillGrid()
        BtnMEBack_Click(sender, e)
    End Sub

    Private Sub btnMMod_Click(sender As Object, e As EventArgs) Handles btnMMod.Click
        btnMod_Click(sender, e)
    End Sub

    Private Sub BtnSlpPrint_Click(sender As Object, e As EventArgs) Handles BtnSlpPrint.Click
        If TxtPSlipNo.Text.Trim = "" Then MsgBox("PLEASE ENTER SLIP NO. !", MsgBoxStyle.Information) : TxtPSlipNo.Focus() : Exit Sub
        ' The print manager's slip report (PRN_SLIP) writes the slip through Slip_Printing(BBook.Tag).
        Tag = " AND SLIPNO = '" & Replace(TxtPSlipNo.Text.Trim, "'", "''") & "'"
        ViewReport(PRN_SLIP, Me, False, False, True)
    End Sub

    Private Sub BtnSlpBack_Click(sender As Object, e As EventArgs) Handles BtnSlpBack.Click
        PnlSlpPrint.Visible = False : PnlGrid.Enabled = True : DGrdLst.Focus()
    End Sub

    Private Sub btnSlipPrint_Click(sender As Object, e As EventArgs) Handles btnSlipPrint.Click
        If Not IsNothing(DGrdLst.CurrentRow) Then TxtPSlipNo.Text = DGrdLst.CurrentRow.Cells(DgSLIPNO.Name).Value & ""
        DtPDate.SetDateInShowFormat(DateTodayStr, False)
        PnlSlpPrint.Visible = True : PnlSlpPrint.BringToFront() : PnlGrid.Enabled = False
        TxtPSlipNo.Focus()
    End Sub

    ''' <summary>
    ''' The pay-in-slip in the special layout: the heading once, then the cheques of the slip,
    ''' the cheques of other banks when xOthBank, with a page break after Chq_Per_Page rows.
    ''' </summary>
    Private Function SpecSplipPrint(ByVal xCondStr As String, ByVal xOthBank As Boolean, ByVal Chq_Per_Page As Integer) As String
        Dim xStr As String = ""
        Dim xCnt As Integer = 0, xTot As Double = 0
        Dim xCmd As New OleDbCommand("SELECT * FROM BBOOK WHERE FLG = ? AND BANK = ?" & xCondStr & " ORDER BY SRNO", structY.Con)
        xCmd.Parameters.AddWithValue("?", BPAYSLIP_CRECEIVED) : xCmd.Parameters.AddWithValue("?", BankID)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xSame As Boolean = UCase(xDr("OBANK") & "").Trim = UCase(GNAccCode(CboBank.Text, False)).Trim
            If xSame = xOthBank Then Continue While
            If xCnt = 0 Then
                xStr &= "<B>" & CompArr(CNAME) & "</B><br>" & "PAY-IN-SLIP : " & TxtPSlipNo.Text & "   DATE : " & DtPDate.Text & "<br>" &
                        "BANK : " & CboBank.Text & "   A/C NO. : " & GNAccCode(CboBank.Text) & "<br>" & IIf(xOthBank, "OTHER BANK CHEQUES", "SAME BANK CHEQUES") & "<br><table>"
            End If
            xCnt += 1 : xTot += Math.Abs(Val(xDr("PAMOUNT") & ""))
            xStr &= "<tr><td>" & xCnt & "</td><td>" & xDr("CHQNO") & "</td><td>" & xDr("OBANK") & "</td><td>" & xDr("OCITY") & "</td><td>" & xDr("PARTYNM") & "</td><td align=right>" & Transform(Math.Abs(Val(xDr("PAMOUNT") & "")), "999999999.99") & "</td></tr>"
            If Chq_Per_Page > 0 AndAlso xCnt Mod Chq_Per_Page = 0 Then xStr &= "</table>" & PAGEBREAK & "<table>"
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        If xCnt > 0 Then xStr &= "<tr><td></td><td></td><td></td><td></td><td><B>TOTAL</B></td><td align=right><B>" & Transform(xTot, "999999999.99") & "</B></td></tr></table><br>"
        Return xStr
    End Function

    ''' <summary>
    ''' The heading of the plain pay-in-slip: company, bank, slip number (xArr(2)) and date (xArr(1)).
    ''' </summary>
    Private Sub PSlipHead(ByVal xArr As Object, ByVal xBankId As Integer)
        Page = 1
        filestr &= "<B>" & CompArr(CNAME) & "</B><br>PAY-IN-SLIP NO. : " & xArr(2) & "   DATE : " & xArr(1) & "<br>BANK : " &
                   GetValueP(structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = ?", xBankId) & "<br>"
        filestr &= "<table><tr><th>No.</th><th>Cheque No.</th><th>Bank</th><th>Branch</th><th>Party</th><th>Amount</th></tr>"
    End Sub

    ''' <summary>
    ''' The rows of the plain pay-in-slip and its total.
    ''' </summary>
    Private Sub PSlipData(ByVal xArr As Object, ByVal xBankId As Integer, ByVal xCondStr As String)
        Dim xCnt As Integer = 0, xTot As Double = 0
        Dim xCmd As New OleDbCommand("SELECT * FROM BBOOK WHERE FLG = ? AND BANK = ?" & xCondStr & " ORDER BY SRNO", structY.Con)
        xCmd.Parameters.AddWithValue("?", BPAYSLIP_CRECEIVED) : xCmd.Parameters.AddWithValue("?", xBankId)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            xCnt += 1 : xTot += Math.Abs(Val(xDr("PAMOUNT") & ""))
            filestr &= "<tr><td>" & xCnt & "</td><td>" & xDr("CHQNO") & "</td><td>" & xDr("OBANK") & "</td><td>" & xDr("OCITY") & "</td><td>" & xDr("PARTYNM") & "</td><td align=right>" & Transform(Math.Abs(Val(xDr("PAMOUNT") & "")), "999999999.99") & "</td></tr>"
            If xCnt Mod 30 = 0 Then filestr &= "</table>" & PAGEBREAK & "<table>" : Page += 1
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        filestr &= "<tr><td></td><td></td><td></td><td></td><td><B>TOTAL</B></td><td align=right><B>" & Transform(xTot, "999999999.99") & "</B></td></tr></table>"
    End Sub

    ''' <summary>
    ''' The receipt of the current bank entry, for PrintOpt.
    ''' </summary>
    Public Function Receipt_Printing() As Boolean
        If IsNothing(DGrdLst.CurrentRow) Then Return False
        Dim r As DataGridViewRow = DGrdLst.CurrentRow
        filestr = "<B>" & CompArr(CNAME) & "</B><br><B>" & IIf(OptionFlag = BCHEQUE_CPAID, "PAYMENT VOUCHER", "RECEIPT") & "</B><br>" &
                  "No. : " & r.Cells(DgSRNO.Name).Value & "   Date : " & r.Cells(DDgDate.Name).Value & "<br>" &
                  IIf(OptionFlag = BCHEQUE_CPAID, "Paid to : ", "Received from : ") & r.Cells(DgPARTYNM.Name).Value & "<br>" &
                  "Rs. " & Transform(Math.Abs(Val(r.Cells(DgPAMOUNT.Name).Value & "")), "999999999.99") & " (" & ConvAmtInWord(Math.Abs(Val(r.Cells(DgPAMOUNT.Name).Value & ""))) & ")<br>" &
                  "By cheque no. " & r.Cells(DgCHQNO.Name).Value & " on " & CboBank.Text & "<br>" & r.Cells(DgREMARK.Name).Value
        Return True
    End Function

    Private Sub UpdtTDSDetail()
        Try
            If OptionFlag = Transactions.BCHEQUE_CPAID Then
                Dim JAmountS, JAmountO As Double, CSRNO, CSRNO1 As Integer, CAcc, CAccTy As Integer, CPK As String = "", CPKty As String = "", PANNO As String = ""
                Dim ST2Dest As String = "", ST2DestTY As String = "", ST2Acc As Integer, ST2AccTy As Integer, nVchNo As Integer, TDETID As Integer = 0

                If Me.TxtSTds.Value <> 0 Or Me.TxtOTds.Value <> 0 Then
                    PANNO = GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO = " & Me.PartyID, True)
                    TDETID = GetValue(structY.Con, "SELECT TDETID FROM BBOOK WHERE SRNO = " & Me.BBookID, True)

                    If TDETID = 0 Then
                        TDETID = GetNextId(structY.Con, "TDSDET", -1)
                        DBQuery(structY.Con, "INSERT INTO TDSDET (SRNO) VALUES (" & TDETID & ")", True, True, " SRNO=" & TDETID)
                    End If

                    If TDETID > 0 Then
                        DBQuery(structY.Con, "UPDATE TDSDET SET PAYTYPE = 'C' WHERE SRNO = " & TDETID, False, True, "")
                    End If
                End If
                nVchNo = Val(GetValue(structY.Con, "SELECT MAX(VAL(DJVNO)) FROM Jour", True))
                If nVchNo = 0 And Val(SetupArr(SJVNO)) > 0 Then
                    nVchNo = SetupArr(SJVNO)
                Else
                    nVchNo += 1
                End If
                If Me.RdSal.Checked Then
                    If (Me.TxtSTDSA.Text <> "" And Me.TxtSTds.Value <> 0 Or Me.TxtSPFA.Text <> "" And Me.TxtSpf.Value <> 0 Or Me.TxtSPTA.Text <> "" And Me.TxtSpt.Value <> 0) Or (Me.TxtSOthA.Text <> "" And Me.TxtSOth.Value) Then
                        JAmountS = Me.TxtSTds.Value + Me.TxtSpf.Value + Me.TxtSpt.Value + Me.TxtSOth.Value
                        If JAmountS > 0 Then
                            ST2Dest = Me.CboParty.Text : ST2DestTY = PTypeStr : ST2AccTy = PType : ST2Acc = PartyID
                            CSRNO = GetNextId(structY.Con, "Jour", -1)
                            DBQuery(structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & CSRNO & ")", True, True, " SRNO=" & CSRNO)
                            DBQuery(structY.Con, "UPDATE Jour SET [LINK] = " & CSRNO & ",[JVNO] = '" & CSRNO _
                                    & "',[DATE] = '" & Me.DtDate.SetDateInSaveFormat() & "',[DJVNO] = '" _
                                    & nVchNo & "',[CRACC] = 0,[ACC] = " & ST2Acc & ",[ACCTYPE] = " _
                                    & ST2AccTy & " ,[CRACCTYPE] = 0,[AMOUNT] = " _
                                    & JAmountS & ",[DPARTYNM] = '" & Replace(ST2Dest, "'", "''") & "',[DPARTYTY] = '" & ST2DestTY & "',[CPARTYNM] = '" _
                                    & "',[CPARTYTY] = '" & "',[REMARK] = '" _
                                    & Replace(Me.TxtREMARK.Text.Trim, "'", "''") & "',[JOPT1] = 1, [JOPT2] = 1" _
                                    & " WHERE [SRNO] = " & CSRNO, True, True, "")
                            DBQuery(structY.Con, "UPDATE Jour SET BCSRNO = " & Me.BBookID _
                                    & " WHERE [SRNO] = " & CSRNO, False, True, "")
                            Transactions.PostEntToBal(ST2Acc, Transactions.DEBIT, Transactions.ADDITION, JAmountS)

                            UpdtJVEntry(Me.CboParty, Me.TxtSTDSA, Me.TxtSTds.Value, CSRNO, Transactions.CREDIT, nVchNo)
                            UpdtJVEntry(Me.CboParty, Me.TxtSPFA, Me.TxtSpf.Value, CSRNO, Transactions.CREDIT, nVchNo)
                            UpdtJVEntry(Me.CboParty, Me.TxtSPTA, Me.TxtSpt.Value, CSRNO, Transactions.CREDIT, nVchNo)
                            UpdtJVEntry(Me.CboParty, Me.TxtSOthA, Me.TxtSOth.Value, CSRNO, Transactions.CREDIT, nVchNo)

                        End If
                    End If
                    If Me.TxtSAdd1A.Text <> "" And Me.TxtSAdd1.Value <> 0 Or Me.TxtSAdd2A.Text <> "" And Me.TxtSAdd2.Value Then
                        JAmountS = Me.TxtSAdd1.Value + Me.TxtSAdd2.Value
                        If JAmountS > 0 Then

                            CPK = Me.CboParty.Text : CPKty = PTypeStr : CAccTy = PType : CAcc = PartyID
                            CSRNO1 = GetNextId(structY.Con, "Jour", -1)
                            DBQuery(structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & CSRNO1 & ")", True, True, " SRNO=" & CSRNO1)
                            DBQuery(structY.Con, "UPDATE Jour SET [LINK] = " & CSRNO1 & ",[JVNO] = '" & CSRNO1 _
                                    & "',[DATE] = '" & Me.DtDate.SetDateInSaveFormat() & "',[DJVNO] = '" _
                                    & nVchNo & "',[CRACC] = " & CAcc & ",[ACC] = 0,[ACCTYPE] = 0 ,[CRACCTYPE] = " _
                                    & CAccTy & ",[AMOUNT] = " _
                                    & JAmountS & ",[DPARTYNM] = '" & "',[DPARTYTY] = '" & "',[CPARTYNM] = '" _
                                    & Replace(CPK, "'", "''") & "',[CPARTYTY] = '" & CPKty & "',[REMARK] = '" _
                                    & Replace(Me.TxtREMARK.Text.Trim, "'", "''") & "',[JOPT1] = 1, [JOPT2] = 0" _
                                    & " WHERE [SRNO] = " & CSRNO1, True, True, "")
                            DBQuery(structY.Con, "UPDATE Jour SET BCSRNO = " & Me.BBookID _
                                    & " WHERE [SRNO] = " & CSRNO1, False, True, "")

                            Transactions.PostEntToBal(CAcc, Transactions.CREDIT, Transactions.ADDITION, JAmountS)

                            UpdtJVEntry(Me.CboParty, Me.TxtSAdd1A, Me.TxtSAdd1.Value, CSRNO1, Transactions.DEBIT, nVchNo)
                            UpdtJVEntry(Me.CboParty, Me.TxtSAdd2A, Me.TxtSAdd2.Value, CSRNO1, Transactions.DEBIT, nVchNo)

                        End If
                    End If
                    If TDETID > 0 Then
                        DBQuery(structY.Con, "UPDATE TDSDET SET PNAME = '" & Replace(Me.CboParty.Text, "'", "''") & "',PPAN = '" &
                                Replace(PANNO, "'", "''") & "',PARTYID = " & Me.PartyID & ",SECT = '" & Replace(Me.CboSSect.Text, "'", "''") & "',PAYAMT = " _
                                           & Me.TxtSTAmt.Value & ",PAYDATE='" & Me.DtDate.SetDateInSaveFormat() _
                                           & "',TDSAMT = " & Me.TxtSTds.Value _
                                           & " WHERE SRNO = " & TDETID, False, True, "")
                    End If

                ElseIf Me.RdOth.Checked Then
                    JAmountO = Me.TxtOTds.Value
                    If Me.TxtOTdsA.Text <> "" And JAmountO > 0 Then
                        ST2Dest = Me.CboParty.Text : ST2DestTY = PTypeStr : ST2AccTy = PType : ST2Acc = PartyID
                        CPK = Me.TxtOTdsA.Text : CPKty = Me.TxtOTdsA.HelpValues(1) : CAccTy = Me.TxtOTdsA.HelpValues(Me.TxtOTdsA.DbFieldNames.Length - 2) : CAcc = Me.TxtOTdsA.HelpValues(Me.TxtOTdsA.DbFieldNames.Length - 1)

                        CSRNO = GetNextId(structY.Con, "Jour", -1)
                        DBQuery(structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & CSRNO & ")", True, True, " SRNO=" & CSRNO)
                        DBQuery(structY.Con, "UPDATE Jour SET [LINK] = " & CSRNO & ",[JVNO] = '" & CSRNO _
                                & "',[DATE] = '" & Me.DtDate.SetDateInSaveFormat() & "',[DJVNO] = '" _
                                & nVchNo & "',[CRACC] = " & CAcc & ",[ACC] = " & ST2Acc & ",[ACCTYPE] = " _
                                & ST2AccTy & " ,[CRACCTYPE] = " _
                                & CAccTy & ",[AMOUNT] = " _
                                & JAmountO & ",[DPARTYNM] = '" & Replace(ST2Dest, "'", "''") & "',[DPARTYTY] = '" & ST2DestTY & "',[CPARTYNM] = '" _
                                & Replace(CPK, "'", "''") & "',[CPARTYTY] = '" & CPKty & "',[REMARK] = '" _
                                & Replace(Me.TxtREMARK.Text.Trim, "'", "''") & "',[JOPT1] = 0, [JOPT2] = 0" _
                                 & " WHERE [SRNO] = " & CSRNO, True, True, "")
                        DBQuery(structY.Con, "UPDATE Jour SET BCSRNO = " & Me.BBookID _
                                & " WHERE [SRNO] = " & CSRNO, False, True, "")

                        Transactions.PostEntToBal(ST2Acc, Transactions.DEBIT, Transactions.ADDITION, JAmountO)
                        Transactions.PostEntToBal(CAcc, Transactions.CREDIT, Transactions.ADDITION, JAmountO)
                        Dim l As Object = Nothing
                        l = New Object(9) {}
                        l(Transactions.LDATE) = Me.DtDate.SetDateInSaveFormat()
                        l(Transactions.LADATE) = ""
                        l(Transactions.LDBACC) = ST2Acc
                        l(Transactions.LAMNT) = JAmountO
                        l(Transactions.LREFNO) = nVchNo
                        l(Transactions.LCRACC) = CAcc
                        l(Transactions.LREMARK) = Me.TxtREMARK.Text.Trim
                        l(Transactions.LLINK) = CSRNO
                        Transactions.PostToLedg(l, False, Transactions.L_JOUR)
                        If TDETID > 0 Then
                            DBQuery(structY.Con, "UPDATE TDSDET SET PNAME = '" & Replace(Me.CboParty.Text, "'", "''") & "',PPAN = '" &
                                    Replace(PANNO, "'", "''") & "',PARTYID = " & Me.PartyID & ",SECT = '" & Replace(Me.CboSect.Text, "'", "''") & "',PAYAMT = " _
                                               & Me.TxtOTAmt.Value & ",PAYDATE='" & Me.DtDate.SetDateInSaveFormat() _
                                               & "',TDSAMT = " & Me.TxtOTds.Value _
                                               & " WHERE SRNO = " & TDETID, False, True, "")
                        End If

                    End If
                End If
                DBQuery(structY.Con, "UPDATE BBOOK SET STYPE = " & IIf(Me.RdSal.Checked, 1, IIf(Me.RdOth.Checked, 2, 0)) & ",OTDSID = " _
                        & Val(Me.TxtOTdsA.HelpValues(Me.TxtOTdsA.HelpValues.Length - 1)) & ",STDSID = " _
                        & Val(Me.TxtSTDSA.HelpValues(Me.TxtSTDSA.HelpValues.Length - 1)) & ",SPFID = " _
                        & Val(Me.TxtSPFA.HelpValues(Me.TxtSPFA.HelpValues.Length - 1)) & ",SPTID = " _
                        & Val(Me.TxtSPTA.HelpValues(Me.TxtSPTA.HelpValues.Length - 1)) & ",SOTHID = " _
                        & Val(Me.TxtSOthA.HelpValues(Me.TxtSOthA.HelpValues.Length - 1)) & ",SAMT = " _
                        & Me.TxtSTAmt.Value & ",STDS = " _
                        & Me.TxtSTds.Value & ",SPF = " _
                        & Me.TxtSpf.Value & ",SPT = " _
                        & Me.TxtSpt.Value & ",SOTH = " _
                        & Me.TxtSOth.Value & ",SNET = " _
                        & Me.TxtSNet.Value & ",OAMT = " _
                        & Me.TxtOTAmt.Value & ",OTDS = " _
                        & Me.TxtOTds.Value & ",ONET = " _
                        & Me.TxtONet.Value & ",OSECT = '" _
                        & Replace(Me.CboSect.Text, "'", "''") & "',SADD1ID = " _
                        & Val(Me.TxtSAdd1A.HelpValues(Me.TxtSAdd1A.HelpValues.Length - 1)) & ",SADD2ID = " _
                        & Val(Me.TxtSAdd2A.HelpValues(Me.TxtSAdd2A.HelpValues.Length - 1)) & ",SADD1 = " _
                        & Me.TxtSAdd1.Value & ",SADD2 = " _
                        & Me.TxtSAdd2.Value & ",SJVID = " _
                        & CSRNO & ",SJVID1 = " _
                        & CSRNO1 _
                        & " WHERE [SRNO] = " & Me.BBookID, False, True, "")
                DBQuery(structY.Con, "UPDATE BBOOK SET TDETID = " _
                        & TDETID _
                        & " WHERE [SRNO] = " & Me.BBookID, False, True, "")

                DBQuery(structY.Con, "UPDATE BBOOK SET SSECT = '" _
                      & Replace(Me.CboSSect.Text, "'", "''") & "'" _
                      & " WHERE [SRNO] = " & Me.BBookID, False, True, "")

                DBQuery(structY.Con, "UPDATE BBook SET TRATE = " & Me.TxtTdsRate.Value & " WHERE [SRNO] = " & Me.BBookID, False, True, "")
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Function UpdtJVEntry(ByVal xTxtParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox, ByVal xTxtTAcc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox, ByVal xAmt As Double, ByVal JVBookID As Integer, ByVal xDbCr As Integer, ByVal xLastJVNo As Integer) As Integer
        Try
            If xTxtTAcc.Text.Trim <> "" And xAmt > 0 Then
                Dim LNo As Integer = 0
                Dim DbAcc, CrAcc As Integer
                Dim DbAccType, CrAccType As Integer
                Dim DbParty, CrParty As String
                Dim PTy, CTy As String
                DbAccType = 0 : CrAccType = 0
                DbParty = "" : CrParty = ""
                DbAcc = 0 : CrAcc = 0
                PTy = "" : CTy = ""
                If xDbCr = CREDIT Then
                    DbParty = xTxtParty.Text : PTy = xTxtParty.HelpValues(1)
                    DbAccType = xTxtParty.HelpValues(xTxtParty.DbFieldNames.Length - 2)
                    DbAcc = xTxtParty.HelpValues(xTxtParty.DbFieldNames.Length - 1)
                    CrParty = xTxtTAcc.Text : CTy = xTxtTAcc.HelpValues(1)
                    CrAccType = xTxtTAcc.HelpValues(xTxtTAcc.DbFieldNames.Length - 2)
                    CrAcc = xTxtTAcc.HelpValues(xTxtTAcc.DbFieldNames.Length - 1)
                Else
                    DbParty = xTxtTAcc.Text : PTy = xTxtTAcc.HelpValues(1)
                    DbAccType = xTxtTAcc.HelpValues(xTxtTAcc.DbFieldNames.Length - 2)
                    DbAcc = xTxtTAcc.HelpValues(xTxtTAcc.DbFieldNames.Length - 1)
                    CrParty = xTxtParty.Text : CTy = xTxtParty.HelpValues(1)
                    CrAccType = xTxtParty.HelpValues(xTxtParty.DbFieldNames.Length - 2)
                    CrAcc = xTxtParty.HelpValues(xTxtParty.DbFieldNames.Length - 1)
                End If
                LNo = GetNextId(structY.Con, "JourM", -1)
                DBQuery(structY.Con, "INSERT INTO JourM (SRNO,JLINK) VALUES (" & LNo & "," & JVBookID & ")", True, True, " SRNO=" & LNo)
                DBQuery(structY.Con, "UPDATE JourM SET " & _
                                                      "[LINK] = " & LNo & "," & _
                                                      "[JVNO] = '" & LNo & "'," & _
                                                      "[DATE] = '" & DtDate.SetDateInSaveFormat & "'," & _
                                                      "[DJVNO] = '" & xLastJVNo & "'," & _
                                                      "[CRACC] = " & CrAcc & "," & _
                                                      "[ACC] = " & DbAcc & "," & _
                                                      "[ACCTYPE] = " & DbAccType & " ," & _
                                                      "[CRACCTYPE] = " & CrAccType & "," & _
                                                      "[AMOUNT] = " & xAmt & "," & _
                                                      "[DPARTYNM] = '" & DbParty.Replace("'", "''") & "'," & _
                                                      "[DPARTYTY] = '" & PTy.Replace("'", "''") & "'," & _
                                                      "[CPARTYNM] = '" & CrParty.Replace("'", "''") & "'," & _
                                                      "[CPARTYTY] = '" & CTy.Replace("'", "''") & "'," & _
                                                      "[REMARK] = '" & TxtREMARK.Text.Trim.Replace("'", "''") & "' WHERE [SRNO] = " & LNo, True, True, "")
                If xDbCr = CREDIT Then PostEntToBal(CrAcc, CREDIT, ADDITION, xAmt) Else PostEntToBal(DbAcc, DEBIT, ADDITION, xAmt)
                Dim LedgVals As Object : LedgVals = New Object(9) {}
                LedgVals(LDATE) = DtDate.SetDateInSaveFormat
                LedgVals(LADATE) = ""
                LedgVals(LDBACC) = DbAcc
                LedgVals(LAMNT) = xAmt
                LedgVals(LREFNO) = xLastJVNo
                LedgVals(LCRACC) = CrAcc
                LedgVals(LREMARK) = TxtREMARK.Text.Trim
                LedgVals(LLINK) = JVBookID
                PostToLedg(LedgVals, False, L_JOUR)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Return -1
        End Try
    End Function

    Sub FillNPay()
        Try
            Dim mDta1 As MyDatabase
            mDta1 = New MyDatabase
            mDta1.Con = New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & eSUPPORTPATH & "\TSECTION.mdb;Jet OLEDB:Database Password=" & MstrPswd & ";")
            mDta1.Con.Open()
            FillList(mDta1.Con, "SELECT DISTINCT SECNAME FROM NPAY WHERE TTYPE=0 ORDER BY SECNAME", Me.CboSect, False)
            FillList(mDta1.Con, "SELECT DISTINCT SECNAME FROM NPAY WHERE TTYPE=1 ORDER BY SECNAME", Me.CboSSect, False)
            mDta1.DisposeConnection(mDta1)
        Catch
        End Try
    End Sub

    ' The handlers below are the cash book's (CBook.8, .15, .16) for the same controls of the bank book.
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

        If CboParty.Text.Trim = "" Then
            MsgBox("PLEASE SELECT ACCOUNT !")
            Exit Sub
        End If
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
        xlblName.Text = CboParty.Text
        lblRemarkOutside.Text = (TxtREMARK.Text.Replace(vbCrLf, "-"))

        pnlPayType.Visible = True
        pnlEntrMain.Visible = False
        ChkUpdt.Focus()

    End Sub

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
        sender.BackColor = OrgBackColor
    End Sub

    Private Sub ChkEAudit_GotFocus(sender As Object, e As EventArgs) Handles chkDSC.GotFocus, SchkeInvest.GotFocus, SchkEasyVAT.GotFocus, SchkEasyOffice.GotFocus, lchkeInvest.GotFocus, lchkEasyVAT.GotFocus, LchkEasyOffice.GotFocus, ichkeXbrl.GotFocus, iChkECma.GotFocus, iChkEROC.GotFocus, iChkeInv.GotFocus, iChkSTax.GotFocus, iChkEWealth.GotFocus, iChkEAudit.GotFocus, iChkETds.GotFocus, iChkEVat.GotFocus, iChkETax.GotFocus, chkeXbrl.GotFocus, ChkOther.GotFocus, ChkUpdt.GotFocus, ChkInst.GotFocus, ChkServ.GotFocus, ChkLan.GotFocus, ChkECma.GotFocus, ChkEROC.GotFocus, ChkeInv.GotFocus, ChkSTax.GotFocus, ChkEWealth.GotFocus, ChkEAudit.GotFocus, ChkETds.GotFocus, ChkEVat.GotFocus, ChkETax.GotFocus
        If sender.BackColor <> Color.LightCoral Then OrgBackColor = sender.BackColor
        sender.BackColor = Color.LightCoral

    End Sub

    Private Sub chkIsTDS_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsTDS.CheckedChanged
        If chkIsTDS.Checked = True Then
            CboSSect.Enabled = True
        Else
            CboSSect.SelectedIndex = -1
            CboSSect.Enabled = False
        End If
    End Sub

    Private Sub BtnAddParty_Click(sender As Object, e As EventArgs) Handles BtnAddParty.Click
        Party.CloseMe = False
        Party.InvFlag = True
        Party.Show()
    End Sub

    Private Sub btnEditParty_Click(sender As Object, e As EventArgs) Handles btnEditParty.Click
        If CboParty.Text.Trim <> "" Then
            Party.CloseMe = False
            Party.InvFlag = True
            Party.PartyID = PartyID
            Party.PartyTypeID = PType
            Party.Show()
        Else
            MsgBox("Please select party from help for Editing !", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnrmarkback_Click(sender As Object, e As EventArgs) Handles btnrmarkback.Click
        pnlBRemark.SendToBack()
        pnlBRemark.Visible = False
    End Sub

    Private Sub btnBillRemark_Click(sender As Object, e As EventArgs) Handles btnBillRemark.Click
        pnlBRemark.Visible = True
        pnlBRemark.BringToFront()
    End Sub

    Private Sub RdAAllParty_CheckedChanged(sender As Object, e As EventArgs) Handles RdAAllParty.CheckedChanged
        If IsFillGrid = False Then Exit Sub
        If RdAAllParty.Checked = True Then
            TxtAParty.Enabled = False : BtnAParty.Enabled = False
            TxtAParty.Text = ""
            QPartyStr = ""
            FillGrid()
        End If
    End Sub

    Private Sub RdASelParty_CheckedChanged(sender As Object, e As EventArgs) Handles RdASelParty.CheckedChanged
        If RdASelParty.Checked = True Then
            TxtAParty.Enabled = True : BtnAParty.Enabled = True
        End If
    End Sub

    Private Sub CboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged
        Try
            If IsFillGrid = True Then
                If CboMonth.SelectedIndex > 0 Then
                    PeriodStr = " CMONTH=" & RetMonth(CboMonth.SelectedIndex, "")
                Else
                    PeriodStr = ""
                End If
                FillGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub CboEXType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboEXType.SelectedIndexChanged
        CboBTYPE.Visible = IIf(CboEXType.SelectedIndex > 0, True, False)
        lblInterIntra.Visible = IIf(CboEXType.SelectedIndex > 0, True, False)
    End Sub

    Private Sub CboFEXType_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles CboFEXType.SelectedIndexChanged
        Try
            If IsFillGrid = True Then
                If CboFEXType.SelectedIndex > 0 Then
                    ExTypeStr = " EXType = " & CboFEXType.SelectedIndex - 1
                Else
                    ExTypeStr = ""
                End If
                FillGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub CboFBTYPE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFBTYPE.SelectedIndexChanged
        Try
            If IsFillGrid = True Then
                If CboFBTYPE.SelectedIndex > 0 Then
                    FBTypeStr = " BType = " & CboFBTYPE.SelectedIndex - 1
                Else
                    FBTypeStr = ""
                End If
                FillGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub CboPType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPType.SelectedIndexChanged
        Try
            If IsFillGrid = True Then
                If CboPType.SelectedIndex > 0 Then
                    PartyTypeStr = " PARTYPTY = '" & CboPType.Text.Replace("'", "''") & "'"
                Else
                    PartyTypeStr = ""
                End If
                FillGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub btnUL1_Click(sender As Object, e As EventArgs) Handles btnUL1.Click
        If IsGARROLINFlag = True Or IsVelvetiaCall = True Then
            If ASrNo <> "" Then
                If MsgBox("Would you like to upload file of '" & PName & "' with number '" & ASrNo & "' ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then UploadActFile(ASrNo, 2019)
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

    Private Sub btnULED_Click(sender As Object, e As EventArgs) Handles btnULED.Click
        LedgerBook.OptionFlag = LedgerBook.TLEDGERBOOK
        LedgerBook.Show()
        LedgerBook.TxtSelAcc.Text = CboParty.Text
        LedgerBook.SelAcId = PartyID
        LedgerBook.SelAcTypeID = PType
        LedgerBook.LblTitle.Text = CboParty.Text.ToString.Trim
        LedgerBook.BtnProceed_Click(sender, e)
    End Sub

    Private Sub btnULED1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnULed1.Click
        Try
            If Not IsNothing(DGrdLst.CurrentRow) Then
                LedgerBook.OptionFlag = LedgerBook.TLEDGERBOOK

                LedgerBook.TxtSelAcc.Text = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgPARTYNM.Name).Value
                LedgerBook.SelAcId = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgPARTYID.Name).Value
                LedgerBook.SelAcTypeID = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgTYPE.Name).Value
                LedgerBook.LblTitle.Text = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgPARTYNM.Name).Value
                LedgerBook.Show()
                LedgerBook.BtnProceed_Click(sender, e)
            End If
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' The list filters of cleared entries: cleared or not (CboCleared: all, yes, no) and the month of
    ''' clearance (cmbCMonth, counted from April as CCMONTH stores it).
    ''' </summary>
    Private Sub CboCleared_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCleared.SelectedIndexChanged, cmbCMonth.SelectedIndexChanged
        Select Case CboCleared.SelectedIndex
            Case 1 : ClrYNStr = " VAL(RCDATE & '') > 0"
            Case 2 : ClrYNStr = " VAL(RCDATE & '') = 0"
            Case Else : ClrYNStr = ""
        End Select
        CLRPeriodStr = IIf(cmbCMonth.SelectedIndex > 0, " CCMONTH = " & cmbCMonth.SelectedIndex, "")
        If IsFillGrid Then FillGrid()
    End Sub

    Private Sub ChkAdvance_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAdvance.CheckedChanged
        BtnAdvance.Enabled = ChkAdvance.Checked
    End Sub

    Private Sub BtnAdvance_Click(sender As Object, e As EventArgs) Handles BtnAdvance.Click
        GAdvance.Show()
    End Sub

    Private Sub chkExpDet_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpDet.CheckedChanged
        btnExpDet.Enabled = chkExpDet.Checked
    End Sub

    Private Sub btnExpDet_Click(sender As Object, e As EventArgs) Handles btnExpDet.Click
        GExpenditure.Show()
    End Sub

    Private Sub ChkInterBank_CheckedChanged(sender As Object, e As EventArgs) Handles ChkInterBank.CheckedChanged
        TxtBank1.Enabled = ChkInterBank.Checked
        If Not ChkInterBank.Checked Then TxtBank1.Text = ""
    End Sub

    Private Sub BtnChalDet_Click(sender As Object, e As EventArgs) Handles BtnChalDet.Click
        PnlCDet.Visible = True : PnlCDet.BringToFront()
        TxtChNo.Focus()
    End Sub

    ''' <summary>Mapping with TDS entry: the TDS deductions that this saved challan payment pays (MapDet).</summary>
    Private Sub BtnMap_Click(sender As Object, e As EventArgs) Handles BtnMap.Click
        If BBookID = 0 Then Exit Sub
        MapDet.LinkId = BBookID
        MapDet.Show(Me)
    End Sub

    ''' <summary>
    ''' The help lists of the goods type and place columns of the multi-entry grid: Enter takes the
    ''' value into the current cell, Escape leaves it.
    ''' </summary>
    Private Sub DgPlaceHelp_KeyDown(sender As Object, e As KeyEventArgs) Handles DgPlaceHelp.KeyDown, DgGTypeHelp.KeyDown
        Dim xHelp As DataGridView = sender
        If e.KeyCode = Keys.Enter And Not IsNothing(xHelp.CurrentCell) And Not IsNothing(DgNew.CurrentCell) Then
            e.Handled = True
            DgNew.CurrentCell.Value = xHelp.CurrentCell.Value
        End If
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Escape Then xHelp.Visible = False : DgNew.Focus()
    End Sub

    Private Sub DgNew_GotFocus(sender As Object, e As EventArgs) Handles DgNew.GotFocus
        DgPlaceHelp.Visible = False : DgGTypeHelp.Visible = False
        CalNewTotal()
    End Sub

    Private Sub DtClrDate_KeyDown(sender As Object, e As KeyEventArgs) Handles DtClrDate.KeyDown
        If e.KeyCode = Keys.Enter Then BtnClearance_Click(sender, e)
        If e.KeyCode = Keys.Escape Then btnCancel_Click(sender, e)
    End Sub

    Private Sub DtClrDate_Leave(sender As Object, e As EventArgs) Handles DtClrDate.Leave
        If Not DtClrDate.IsBlankDate() AndAlso Not IsValidDate(DtClrDate.Text, "01/04/" & CurrYear, "31/03/" & (CurrYear + 2)) Then DtClrDate.Focus()
    End Sub

    Private Sub DtPDate_Leave(sender As Object, e As EventArgs) Handles DtPDate.Leave
        If TxtPSlipNo.Text.Trim = "" And Not DtPDate.IsBlankDate() Then TxtPSlipNo.Text = Mid(DtPDate.Text, 9, 2) & Mid(DtPDate.Text, 4, 2) & Mid(DtPDate.Text, 1, 2)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        pnlClearance.Visible = False : DGrdLst.Focus()
    End Sub

    ''' <summary>
    ''' Clears, on the date in DtClrDate, every listed entry of the bank not cleared yet.
    ''' </summary>
    Private Sub btnAutoClearance_Click(sender As Object, e As EventArgs) Handles btnAutoClearance.Click
        If DtClrDate.IsBlankDate() Then DtClrDate.Focus() : Exit Sub
        For Each xRow As DataGridViewRow In DGrdLst.Rows
            If Val(xRow.Cells(DgRCDATE.Name).Value & "") = 0 Then
                xRow.Cells(DgRCDATE.Name).Value = DtClrDate.SetDateInSaveFormat() : xRow.Cells(DDgRCDATE.Name).Value = DtClrDate.Text
                DBQueryP(structY.Con, "UPDATE BBOOK SET RCDATE = ?, CCMONTH = ? WHERE SRNO = ?", DtClrDate.SetDateInSaveFormat(), GetMon(DtClrDate.Text, False), xRow.Cells(DgSRNO.Name).Value)
            End If
        Next
        btnCancel_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Clears the party's GST invoices against the chosen bank entry (GBClrINVOICE, bank book), as
    ''' the cash book does against its entries.
    ''' </summary>
    Private Sub BtnBClr_Click(sender As Object, e As EventArgs) Handles BtnBClr.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        Me.Enabled = False
        GBClrINVOICE.BOption = "B"
        GBClrINVOICE.PartyName = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value
        GBClrINVOICE.ChequeNo = DGrdLst.CurrentRow.Cells(DgCHQNO.Name).Value
        GBClrINVOICE.BDate = DGrdLst.CurrentRow.Cells(DDgDate.Name).Value
        GBClrINVOICE.BAmount = DGrdLst.CurrentRow.Cells(DgPAMOUNT.Name).Value
        GBClrINVOICE.PartyID = DGrdLst.CurrentRow.Cells(DgPARTYID.Name).Value
        GBClrINVOICE.BankId = DGrdLst.CurrentRow.Cells(DgBANK.Name).Value
        GBClrINVOICE.BlinkId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        GBClrINVOICE.Show()
    End Sub

    ''' <summary>
    ''' The entry on screen is saved first, then its invoices are cleared.
    ''' </summary>
    Private Sub btnGSTInvClrInside_Click(sender As Object, e As EventArgs) Handles btnGSTInvClrInside.Click
        If SaveRecord() = True Then
            ModifyFlag = True
            Me.Enabled = False
            GBClrINVOICE.BOption = "B"
            GBClrINVOICE.PartyName = CboParty.Text
            GBClrINVOICE.ChequeNo = TxtCHQNO.Text
            GBClrINVOICE.BDate = DtDate.Text
            GBClrINVOICE.BAmount = TxtAMOUNT.Text
            GBClrINVOICE.PartyID = PartyID
            GBClrINVOICE.BankId = BankID
            GBClrINVOICE.BlinkId = BBookID
            GBClrINVOICE.Show()
        End If
    End Sub

End Class
End Namespace
