Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class Party
    Inherits System.Windows.Forms.Form

    Private Sub Party_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LedgerAcc_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Lists the accounts of cmdstr (or of the query the user built) in DgLedger, each column
    ''' from the field it is bound to.
    ''' </summary>
    Friend Sub FillGrid()
        Try
            Dim xCmd As New OleDbCommand(IIf(RetQueryStr = "", cmdstr, RetQueryStr), StructParty.Con)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            DgLedger.Rows.Clear()
            While xDr.Read
                DgLedger.Rows.Add(1)
                UpdtDgRow(DgLedger.RowCount - 1, xDr)
            End While
            DisposeCmd(xCmd, xDr, Nothing)
            xGridRowCnt = DgLedger.RowCount
            DisableCtrl()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one grid row from pDr. Without pDr the row of PartyID is read again, appended
    ''' after a new save and refreshed in place after a change.
    ''' </summary>
    Private Sub UpdtDgRow(ByVal i As Integer, ByVal pDr As OleDbDataReader)
        Dim xCmd As OleDbCommand = Nothing
        Try
            If IsNothing(pDr) Then
                If ModifyFlag Then
                    i = DgLedger.CurrentRow.Index
                Else
                    DgLedger.Rows.Add(1)
                    i = DgLedger.RowCount - 1
                End If
                xCmd = New OleDbCommand("SELECT * FROM Party WHERE SRNO = ?", StructParty.Con)
                xCmd.Parameters.AddWithValue("?", PartyID)
                pDr = xCmd.ExecuteReader
                pDr.Read()
                If Not pDr.HasRows Then DisposeCmd(xCmd, pDr, Nothing) : Exit Sub
            End If
            For Each xCol As DataGridViewColumn In DgLedger.Columns
                If xCol.DataPropertyName <> "" Then
                    Try
                        Dim xVal = pDr(xCol.DataPropertyName)
                        DgLedger.Rows(i).Cells(xCol.Index).Value = IIf(IsDBNull(xVal), Nothing, xVal)
                    Catch
                    End Try
                End If
            Next
        Catch
        End Try
        If Not IsNothing(xCmd) Then
            DisposeCmd(xCmd, pDr, Nothing)
            DgLedger.CurrentCell = DgLedger.Rows(i).Cells(DgNAME.Name)
            DisableCtrl()
        End If
    End Sub

    Private Sub DisableCtrl()
        Dim xHas As Boolean = DgLedger.RowCount > 0
        BtnMod.Enabled = xHas : BtnRem.Enabled = xHas : BtnPrnt.Enabled = xHas
        If xHas And rowid < DgLedger.RowCount Then DgLedger.CurrentCell = DgLedger.Rows(rowid).Cells(DgNAME.Name)
    End Sub

    Private Sub BTNNEW_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            If LAddParty = False Then MsgBox("You can not add detail !", MsgBoxStyle.Information) : Exit Sub
            LblNewMod.Text = "NEW"
            ClearText(Me, pnlEntry)
            ModifyFlag = False : PartyID = 0 : GgroupId = 0
            OldAccNAME = "" : OldPType = "" : OldGSTNo = ""
            If PartyTypeID > 0 Then CboPType.SelectedIndex = PartyTypeID - 1
            CboBType.SelectedIndex = 0 : TxtOPBAL.Text = "0"
            cboCountry.Text = "India"
            DgBankAcc.Rows.Clear()
            If Not IsNothing(DgLedger.CurrentCell) Then rowid = DgLedger.CurrentCell.RowIndex
            Pnlgrid.Visible = False : btnULed1.Visible = False
            pnlEntry.Visible = True : PnlMain.Visible = True : pnlDetail.Visible = False
            BtnBack.Visible = True : Btnsave.Visible = True
            TxtAccNAME.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub btnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If IsNothing(DgLedger.CurrentRow) Then Exit Sub
        If LModParty = False Then MsgBox("You can not modify detail !", MsgBoxStyle.Information) : Exit Sub
        LblNewMod.Text = "MODIFY"
        ModifyFlag = True
        rowid = DgLedger.CurrentRow.Index
        Pnlgrid.Visible = False : btnULed1.Visible = False
        pnlEntry.Visible = True : PnlMain.Visible = True : pnlDetail.Visible = False
        ShowRecord(Nothing)
        BtnBack.Visible = True : Btnsave.Visible = True
        TxtAccNAME.Focus()
    End Sub

    ''' <summary>
    ''' An account with entries in the year, or with an opening balance, is not removed.
    ''' </summary>
    Private Sub btnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        Try
            If IsNothing(DgLedger.CurrentRow) Then Exit Sub
            If LDelParty = False Then MsgBox("You can not remove detail !", MsgBoxStyle.Information) : Exit Sub
            PartyID = DgLedger.CurrentRow.Cells(DgSRNO.Name).Value
            If OptionFlag <> COMMONMASTER Then
                If Val(GetValueP(structY.Con, "SELECT COUNT(*) FROM LEDGER WHERE DBACC = ?", PartyID)) > 0 _
                    Or Val(GetValueP(structY.Con, "SELECT OPBAL FROM BALANCE WHERE SRNO = ?", PartyID)) <> 0 Then
                    MsgBox("TRANSACTIONS ARE AVAILABLE IN THIS ACCOUNT ! YOU CAN NOT REMOVE IT !", MsgBoxStyle.Information)
                    DgLedger.Focus() : Exit Sub
                End If
            End If
            If MsgBox("Do you Really Wish to Remove this Account ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                DBQueryP(StructParty.Con, "DELETE FROM Party WHERE SRNO = ?", PartyID)
                If OptionFlag <> COMMONMASTER Then DBQueryP(structY.Con, "DELETE FROM Balance WHERE SRNO = ?", PartyID)
                rowid = DgLedger.CurrentRow.Index
                DgLedger.Rows.RemoveAt(rowid)
                If rowid >= DgLedger.RowCount Then rowid = DgLedger.RowCount - 1
                If rowid < 0 Then rowid = 0
                DisableCtrl()
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        DgLedger.Focus()
    End Sub

    ''' <summary>
    ''' Writes the account on screen to PARTY of xPartyCon (a new row when xPartyId is 0) and its
    ''' year row to BALANCE of xYearCon, and returns its SRNO.
    ''' </summary>
    Private Function SavePartyRecord(ByVal xPartyCon As OleDbConnection, ByVal xYearCon As OleDbConnection, ByVal xPartyId As Integer) As Integer
        If xPartyId <= 0 Then
            xPartyId = GetNextId(xPartyCon, "Party", -1)
            DBQuery(xPartyCon, "INSERT INTO PARTY (SRNO) VALUES (" & xPartyId & ")", True, True, " SRNO=" & xPartyId)
        End If
        Dim xType As Integer = CboPType.SelectedIndex + 1
        Dim xDbSide As Integer = Val(TxtDbSch.HelpValues(2) & ""), xCrSide As Integer = Val(TxtCrSch.HelpValues(2) & "")
        Dim xBankDet As String = ""
        For Each xRow As DataGridViewRow In DgBankAcc.Rows
            If xRow.IsNewRow Then Continue For
            xBankDet &= IIf(xBankDet = "", "", "^") & "~" & xRow.Cells("DgBBanknm").Value & "~" & xRow.Cells("DgBBranch").Value & "~" & xRow.Cells("DGBIFSC").Value & "~" & xRow.Cells("DgBAcNo").Value & "~" & xRow.Cells("DgBAcType").Value
        Next
        DBQueryP(xPartyCon, "UPDATE PARTY SET NAME = ?, [TYPE] = ?, PTYPE = ?, DBSIDE = ?, CRSIDE = ?, DBGROUP = ?, CRGROUP = ?, CHNO = ?, PERSON = ?, BUILDNO = ?, ADD1 = ?, ADD2 = ?, AREA = ?, CITY = ?, PIN = ?, STDCODE = ?, PHONE = ?, FAX = ?, TELEX = ?, PAGER = ?, EMAIL = ? WHERE SRNO = ?",
                 TxtAccNAME.Text.Trim, xType, CboPType.Text, xDbSide, xCrSide, TxtDbSch.Text, TxtCrSch.Text, TxtCHNO.Text.Trim, TxtPERSON.Text, txtbuildno.Text, TxtADD1.Text, TxtADD2.Text, TxtAREA.Text, cbocity.Text, TxtPIN.Text, txtstdcd.Text, TxtPHONE.Text, TxtFAX.Text, TxtTELEX.Text, TxtPAGER.Text, TxtEMAIL.Text, xPartyId)
        DBQueryP(xPartyCon, "UPDATE PARTY SET PANO = ?, TAN = ?, STDT = ?, STNO = ?, CSTDT = ?, CSTNO = ?, REGKEY = ?, ACTKEY = ?, REMARK = ?, ISCLOSE = ?, CLOSEYR = ?, STATE = ?, CUSTID = ?, GSTNO = ?, GREGID = ?, GREGTYPE = ?, COUNTRY = ?, viewcs = ?, BIFSCD = ?, BRANCH = ?, BANKDET = ?, CHQTMPL = ?, UDYMREGNO = ? WHERE SRNO = ?",
                 txtPAN.Text.Trim, TxtTAN.Text.Trim, DtSTDT.SetDateInSaveFormat, TxtSTNO.Text, DtCSTDT.SetDateInSaveFormat, TxtCSTNO.Text, TxtREGKEY.Text, TxtACTKEY.Text, TxtREMARK.Text, IIf(cboIsClose.SelectedIndex = 1, "Y", "N"), txtCloseYr.Text, CboState.Text, TxtCustID.Text, TxtGSTIN.Text.Trim, Math.Max(CboGRegType.SelectedIndex, 0), CboGRegType.Text, cboCountry.Text, IIf(ChkViewCS.Checked, "Y", "N"), txtIFSC.Text.Trim, TxtBranch.Text, xBankDet, CboChqTemplete.Text, TxtUdymRegNo.Text.Trim, xPartyId)
        Try
            DBQueryP(xPartyCon, "UPDATE PARTY SET AGENT = ?, COMMRT = ?, DUEDAY = ?, DISCRATE = ?, TRANSDET = ?, EXTYPE = ?, CVLIMIT = ?, DTGST = ?, DTGSTCL = ?, SHORTNM = ?, PGROUP = ?, PGROUPID = ?, NTVIEWSINV = ?, BLOASST = ?, DEPRATE = ?, TRANSID = ? WHERE SRNO = ?",
                     Val(TxtAgentNm.HelpValues(TxtAgentNm.DbFieldNames.Length - 1) & ""), Val(TxtCOMMRT.Text), Val(TxtDueDay.Text), Val(txtDiscount.Text), TxtTranDet.Text, Math.Max(cboExType.SelectedIndex, 0), Val(TxtCVLimit.Text), DtGST.SetDateInSaveFormat, DtGSTClose.SetDateInSaveFormat, txtShortNm.Text, TxtPGroup.Text, GgroupId, IIf(ChkNtViewSInv.Checked, "Y", "N"), Math.Max(cboBloAss.SelectedIndex, 0), Val(cboRat.Text), Val(CboTransId.Text), xPartyId)
            If OptionFlag <> COMMONMASTER Then
                DBQueryP(xPartyCon, "UPDATE PARTY SET TTYPE = ?, STDS = ?, TMON = ?, TSSECT = ?, OTDS = ?, TRATE = ?, TSECT = ?, OTDSAC = ? WHERE SRNO = ?",
                         IIf(ChkTDS.Checked, 1, 0), IIf(ChkSTDS.Checked, 1, 0), Val(TxtMonTDS.Text), Val(TxtSSect.HelpValues(TxtSSect.DbFieldNames.Length - 1) & ""), IIf(ChkOTDS.Checked, 1, 0), Val(TxtTdsRate.Text), Val(TxtOSect.HelpValues(TxtOSect.DbFieldNames.Length - 1) & ""), Val(txtOTDSAc.HelpValues(txtOTDSAc.DbFieldNames.Length - 1) & ""), xPartyId)
            End If
            If CurrYear >= 2023 Then
                DBQueryP(xPartyCon, "UPDATE PARTY SET SBUILDNO = ?, SBUILDNM = ?, SROAD = ?, SAREA = ?, SCITY = ?, SPIN = ?, SSTATE = ?, SGSTNO = ? WHERE SRNO = ?",
                         txtSbuildno.Text, TxtSADD1.Text, TxtSADD2.Text, TxtSAREA.Text, cboScity.Text, TxtSPIN.Text, CboSState.Text, TxtSGSTIN.Text, xPartyId)
            End If
        Catch
        End Try
        If OptionFlag = COMMONMASTER Then DBQueryP(xPartyCon, "UPDATE PARTY SET FLAG = ? WHERE SRNO = ?", SchFormat.Frmid, xPartyId)
        UpdtDBNullField(xPartyCon, "PARTY", " SRNO=" & xPartyId)
        If Not IsNothing(xYearCon) AndAlso OptionFlag <> COMMONMASTER Then
            If Val(GetValueP(xYearCon, "SELECT COUNT(*) FROM BALANCE WHERE SRNO = ?", xPartyId)) = 0 Then
                DBQuery(xYearCon, "INSERT INTO Balance (SRNO) VALUES (" & xPartyId & ")", True, True, " SRNO=" & xPartyId)
            End If
            Dim xOpBal As Double = Math.Abs(Val(TxtOPBAL.Text)) * IIf(CboBType.SelectedIndex = 1, -1, 1)
            DBQueryP(xYearCon, "UPDATE BALANCE SET [TYPE] = ?, PARTYNM = ?, PARTYPTY = ?, PAREA = ?, PCITY = ?, DBNAME = ?, CRNAME = ?, DBID = ?, CRID = ?, GSTNO = ?, GREGTYPE = ?, GREGID = ?, viewcs = ? WHERE SRNO = ?",
                     xType, TxtAccNAME.Text.Trim, CboPType.Text, TxtAREA.Text, cbocity.Text, TxtDbSch.Text, TxtCrSch.Text, xDbSide, xCrSide, TxtGSTIN.Text.Trim, CboGRegType.Text, Math.Max(CboGRegType.SelectedIndex, 0), IIf(ChkViewCS.Checked, "Y", "N"), xPartyId)
            If Not LockOpBalance Then
                DBQueryP(xYearCon, "UPDATE BALANCE SET OPBAL = ?, OPDATE = ?, AUTOTDSAT = ? WHERE SRNO = ?",
                         xOpBal, DtDate.SetDateInSaveFormat, IIf(RdTdsChqPay.Checked, "CP", IIf(RdTdsPurcExp.Checked, "PE", "")), xPartyId)
            End If
            UpdtDBNullField(xYearCon, "BALANCE", " SRNO=" & xPartyId)
        End If
        Return xPartyId
    End Function

    ''' <summary>The schedules of this list's accounts (common master or the company's), over this window.</summary>
    Private Sub btnSch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSch.Click
        Schedule.OptionFlag = IIf(OptionFlag = COMMONMASTER, Schedule.COMMONMASTER, Schedule.TRANSACTION)
        Schedule.Show(Me)
    End Sub

    ''' <summary>
    ''' Copies the schedule (ACCOUNT row) chosen by xCondStr from xSrcCon to xDestCon under the
    ''' next SRNO there, and returns that SRNO.
    ''' </summary>
    Private Function InsertSchedule(ByVal xSrcCon As OleDbConnection, ByVal xDestCon As OleDbConnection, ByVal xCondStr As String) As Integer
        Dim xId As Integer = 0
        Dim xCmd As New OleDbCommand("SELECT * FROM ACCOUNT" & xCondStr, xSrcCon)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        xDr.Read()
        If xDr.HasRows Then
            xId = Val(GetValueP(xDestCon, "SELECT SRNO FROM ACCOUNT WHERE NAME = ?", xDr("NAME").ToString))
            If xId = 0 Then
                xId = GetNextId(xDestCon, "ACCOUNT", -1)
                DBQuery(xDestCon, "INSERT INTO ACCOUNT (SRNO) VALUES (" & xId & ")", True, True, " SRNO=" & xId)
                For i As Integer = 0 To xDr.FieldCount - 1
                    If UCase(xDr.GetName(i)) <> "SRNO" And Not IsDBNull(xDr(i)) Then
                        DBQueryP(xDestCon, "UPDATE ACCOUNT SET [" & xDr.GetName(i) & "] = ? WHERE SRNO = ?", xDr(i), xId)
                    End If
                Next
            End If
        End If
        DisposeCmd(xCmd, xDr, Nothing)
        Return xId
    End Function

    ''' <summary>
    ''' One bank account of PARTY.BANKDET: "~name~branch~IFSC~account no.~account type", so the
    ''' parts stand at 1 to 5.
    ''' </summary>
    Private Function GetPartyBankdet(ByVal xStr As String) As String()
        Dim xArr() As String = Split(xStr & "~~~~~~", "~")
        Return xArr
    End Function

    Private Sub TxtGSTIN_Leave(sender As Object, e As EventArgs) Handles TxtGSTIN.Leave
        TxtGSTIN.Text = UCase(TxtGSTIN.Text.Trim)
        ' The 3rd to 12th characters of a GSTIN are the PAN, the first two the state code.
        If TxtGSTIN.Text.Length = 15 Then
            If txtPAN.Text.Trim = "" Then txtPAN.Text = Mid(TxtGSTIN.Text, 3, 10)
            If CboState.Text.Trim = "" Then CboState.Text = GetStateName(Mid(TxtGSTIN.Text, 1, 2))
        End If
    End Sub

    ''' <summary>
    ''' Lists only the accounts whose debit and credit schedules are the same or missing;
    ''' pressed again it lists all.
    ''' </summary>
    Private Sub btnVerifyGroup_Click(sender As Object, e As EventArgs) Handles btnVerifyGroup.Click
        If btnVerifyGroup.Text = "Show All" Then
            btnVerifyGroup.Text = "VERIFY SCHEDULE" : RetQueryStr = ""
        Else
            btnVerifyGroup.Text = "Show All"
            RetQueryStr = "SELECT " & SetQryFld4Grid(DgLedger) & " FROM Party WHERE DBSIDE = CRSIDE OR DBSIDE = 0 OR CRSIDE = 0 ORDER BY Name"
        End If
        FillGrid()
    End Sub

    Private Sub BtnShipDet_Click(sender As Object, e As EventArgs) Handles BtnShipDet.Click
        PnlShipDet.Visible = True : PnlShipDet.BringToFront() : TxtSADD1.Focus()
    End Sub

    Private Sub BtnShipBack_Click(sender As Object, e As EventArgs) Handles BtnShipBack.Click
        PnlShipDet.Visible = False : TxtAccNAME.Focus()
    End Sub

    Private Sub BtnEAdet_Click(sender As Object, e As EventArgs) Handles BtnEAdet.Click
        PnlEADet.Visible = True : PnlEADet.BringToFront()
    End Sub

    Private Sub BtnEADetBack_Click(sender As Object, e As EventArgs) Handles BtnEADetBack.Click
        PnlEADet.Visible = False
    End Sub

    Private Sub BtnEGdet_Click(sender As Object, e As EventArgs) Handles BtnEGdet.Click
        PnlEGDet.Visible = True : PnlEGDet.BringToFront()
    End Sub

    Private Sub BtnEGDetBack_Click(sender As Object, e As EventArgs) Handles BtnEGDetBack.Click
        PnlEGDet.Visible = False
    End Sub

    Private Sub btnMoreInfo_Click(sender As Object, e As EventArgs) Handles btnMoreInfo.Click
        PnlMain.Visible = False : pnlDetail.Visible = True : pnlDetail.BringToFront()
    End Sub

    Private Sub BtnDetBack_Click(sender As Object, e As EventArgs) Handles BtnDetBack.Click
        pnlDetail.Visible = False : PnlMain.Visible = True : TxtAccNAME.Focus()
    End Sub

    ''' <summary>
    ''' Opens the copy panel: accounts of another company (or of the common master) to copy in.
    ''' </summary>
    Private Sub BtnCopy_Click(sender As Object, e As EventArgs) Handles BtnCopy.Click
        PnlCopyAcc.Visible = True : PnlCopyAcc.BringToFront()
        Pnlgrid.Visible = False
        If RdMast.Checked Then RdMast_CheckedChanged(sender, e) Else RdCmp.Checked = True : RdCmp_CheckedChanged(sender, e)
    End Sub

    Private Sub BtnCopyBack_Click(sender As Object, e As EventArgs) Handles BtnCopyBack.Click, BtnCopyBackM.Click
        PnlCopyAcc.Visible = False
        Pnlgrid.Visible = True
        DgLedger.Focus()
    End Sub

    Private Sub RdCmp_CheckedChanged(sender As Object, e As EventArgs) Handles RdCmp.CheckedChanged
        If Not RdCmp.Checked Then Exit Sub
        CboCmpList.Enabled = True
        If CboCmpList.SelectedIndex < 0 And CboCmpList.Items.Count > 0 Then CboCmpList.SelectedIndex = 0
        FillCopyGrid()
    End Sub

    Private Sub RdMast_CheckedChanged(sender As Object, e As EventArgs) Handles RdMast.CheckedChanged
        If Not RdMast.Checked Then Exit Sub
        CboCmpList.Enabled = False
        FillCopyGrid()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged, CboCmpList.SelectedIndexChanged
        If PnlCopyAcc.Visible Then FillCopyGrid()
        If PnlUpdt.Visible And sender Is ComboBox1 Then FillUpdtParty()
    End Sub

    Private StructUpdt As Tool.MyDatabase

    ''' <summary>
    ''' The accounts of the company chosen in ComboBox1 (its number stands after column 103), in
    ''' ComboBox2 as ShowRecord reads them.
    ''' </summary>
    Private Sub FillUpdtParty()
        Try
            If Not IsNothing(StructUpdt.Con) Then StructUpdt.Con.Close()
            ComboBox2.Items.Clear()
            Dim xCmpId As Integer = Val(Mid(ComboBox1.Text, 104))
            If xCmpId <= 0 Then Exit Sub
            StructUpdt = New Tool.MyDatabase
            StructUpdt.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\" & xCmpId & "\ACCDATA.MDB;Jet OLEDB:Database Password=" & MstrPswd & ";")
            FillMultiList(StructUpdt.Con, "SELECT NAME,SRNO FROM PARTY ORDER BY NAME", ComboBox2, New Integer() {100, 10}, False)
            For I As Integer = 0 To ComboBox2.Items.Count - 1
                If ComboBox2.Items(I).ToString.StartsWith(TxtAccNAME.Text.Trim & " ", StringComparison.OrdinalIgnoreCase) Then ComboBox2.SelectedIndex = I : Exit For
            Next
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Update Detail: the first press opens the company / party choice; the next takes the details
    ''' of the chosen party of that company into the account on screen (saved with F10).
    ''' </summary>
    Private Sub BtnUpdt_Click(sender As Object, e As EventArgs) Handles BtnUpdt.Click
        If Not PnlUpdt.Visible Then
            PnlUpdt.Visible = True : PnlUpdt.BringToFront()
            If ComboBox1.SelectedIndex < 0 And ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0 Else FillUpdtParty()
            ComboBox1.Focus()
        ElseIf ComboBox2.SelectedIndex >= 0 Then
            ShowRecord(StructUpdt.Con)
            PnlUpdt.Visible = False : TxtAccNAME.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The accounts to copy: those of the company chosen in CboCmpList (its number stands after
    ''' column 100 of the item), or of MASTERS.MDB.
    ''' </summary>
    Private Sub FillCopyGrid()
        Try
            If Not IsNothing(StructCopyP.Con) AndAlso Not StructCopyP.Con Is structM.Con AndAlso Not StructCopyP.Con Is StructParty.Con Then StructCopyP.Con.Close()
            StructCopyP = New Tool.MyDatabase
            If RdMast.Checked Then
                StructCopyP.Con = structM.Con
            Else
                Dim xCmpId As Integer = Val(Mid(CboCmpList.Text, 104))
                If xCmpId <= 0 Then Exit Sub
                StructCopyP.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\" & xCmpId & "\ACCDATA.MDB;Jet OLEDB:Database Password=" & MstrPswd & ";")
            End If
            DgCopy.Rows.Clear()
            Dim xCmd As New OleDbCommand("SELECT * FROM PARTY ORDER BY NAME", StructCopyP.Con)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            While xDr.Read
                Dim i As Integer = DgCopy.Rows.Add()
                For Each xCol As DataGridViewColumn In DgCopy.Columns
                    If xCol.DataPropertyName <> "" Then
                        Try : DgCopy.Rows(i).Cells(xCol.Index).Value = IIf(IsDBNull(xDr(xCol.DataPropertyName)), Nothing, xDr(xCol.DataPropertyName)) : Catch : End Try
                    End If
                Next
                DgCopy.Rows(i).Cells("dgCMARK").Value = False
            End While
            DisposeCmd(xCmd, xDr, Nothing)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        For Each xRow As DataGridViewRow In DgCopy.Rows
            If xRow.Visible Then xRow.Cells("dgCMARK").Value = CheckBox1.Checked
        Next
    End Sub

    Private Sub txtCSearch_TextChanged(sender As Object, e As EventArgs) Handles txtCSearch.TextChanged
        For Each xRow As DataGridViewRow In DgCopy.Rows
            If UCase(xRow.Cells(1).Value & "").Contains(UCase(txtCSearch.Text.Trim)) Then
                DgCopy.CurrentCell = xRow.Cells(1) : Exit For
            End If
        Next
    End Sub

    Private Sub txtCSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCSearch.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then DgCopy.Focus()
    End Sub

    Private Sub DgCopy_KeyDown(sender As Object, e As KeyEventArgs) Handles DgCopy.KeyDown
        If e.KeyCode = Keys.Escape Then BtnCopyBack_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Space ticks or clears the current account to copy.
    ''' </summary>
    Private Sub DgCopy_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DgCopy.KeyPress
        If e.KeyChar = " "c And Not IsNothing(DgCopy.CurrentRow) Then
            DgCopy.CurrentRow.Cells("dgCMARK").Value = Not CBool(DgCopy.CurrentRow.Cells("dgCMARK").Value)
            e.Handled = True
        End If
    End Sub

    Private Sub DgLedger_KeyDown(sender As Object, e As KeyEventArgs) Handles DgLedger.KeyDown
        If e.KeyCode = Keys.Enter And BtnMod.Enabled Then
            e.Handled = True : btnMod_Click(sender, e)
        ElseIf e.KeyCode = Keys.Delete And BtnRem.Enabled Then
            btnRem_Click(sender, e)
        End If
    End Sub

    Private Sub Party_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 And Pnlgrid.Visible And BtnNew.Enabled Then
            BTNNEW_Click(sender, e)
        ElseIf e.KeyCode = Keys.F3 And Pnlgrid.Visible And BtnMod.Enabled Then
            btnMod_Click(sender, e)
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt And Pnlgrid.Visible And BtnRem.Enabled Then
            btnRem_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 And pnlEntry.Visible Then
            BTNSAVE_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            If pnlEntry.Visible Then BTNBACK_Click(sender, e) Else BTN_EXIT_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to the next field, as on the other entry forms.
    ''' </summary>
    Private Sub CboPType_KeyDown(sender As Object, e As KeyEventArgs) Handles CboAcType.KeyDown, CboBType.KeyDown, CboChqTemplete.KeyDown, CboEAIType.KeyDown, CboEGIType.KeyDown, CboGRegType.KeyDown, CboPType.KeyDown, CboSState.KeyDown, CboState.KeyDown,
        ChkAll.KeyDown, ChkNtViewSInv.KeyDown, ChkOTDS.KeyDown, ChkSTDS.KeyDown, ChkTDS.KeyDown, ChkViewCS.KeyDown, RdTdsChqPay.KeyDown, RdTdsPurcExp.KeyDown, TxtADD1.KeyDown, TxtAREA.KeyDown,
        TxtGSTIN.KeyDown, TxtPGroup.KeyDown, TxtSADD1.KeyDown, TxtSAREA.KeyDown, TxtSGSTIN.KeyDown, TxtTAN.KeyDown, TxtTranDet.KeyDown, cboBloAss.KeyDown, cboCountry.KeyDown, cboExType.KeyDown,
        cboIsClose.KeyDown, cboRat.KeyDown, cboScity.KeyDown, cbocity.KeyDown, txtIFSC.KeyDown, txtPAN.KeyDown, txtSuppIFSC.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub CboPType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPType.SelectedIndexChanged
        Dim xType As Integer = CboPType.SelectedIndex + 1
        PnlTDS.Enabled = (xType = T_CUSTOMER Or xType = T_SUPPLIER Or xType = T_EXPENSE Or xType = T_EMPLOYEE)
        PnlFixAsset.Visible = (xType = T_FIXEDASSET)
    End Sub

    Private Sub ChkTDS_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTDS.CheckedChanged, ChkSTDS.CheckedChanged, ChkOTDS.CheckedChanged
        TxtMonTDS.Enabled = ChkSTDS.Checked : TxtSSect.Enabled = ChkSTDS.Checked
        TxtTdsRate.Enabled = ChkOTDS.Checked : TxtOSect.Enabled = ChkOTDS.Checked : txtOTDSAc.Enabled = ChkOTDS.Checked
        PnlTDSEntOpt.Enabled = ChkTDS.Checked
    End Sub

    Private Sub cboIsClose_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboIsClose.SelectedIndexChanged
        txtCloseYr.Enabled = (cboIsClose.SelectedIndex = 1)
        If cboIsClose.SelectedIndex = 1 And Val(txtCloseYr.Text) = 0 Then txtCloseYr.Text = CurrYear
    End Sub

    Private Sub txtCloseYr_Leave(sender As Object, e As EventArgs) Handles txtCloseYr.Leave
        txtCloseYr1.Text = Val(txtCloseYr.Text) + 1
    End Sub

    Private Sub BtnMin_Click(sender As Object, e As EventArgs) Handles BtnMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnULed1_Click(sender As Object, e As EventArgs) Handles btnULed1.Click
        If IsNothing(DgLedger.CurrentRow) Then Exit Sub
        LedgerBook.OptionFlag = LedgerBook.TLEDGERBOOK
        LedgerBook.Show()
        LedgerBook.TxtSelAcc.Text = DgLedger.CurrentRow.Cells(DgNAME.Name).Value & ""
        LedgerBook.SelAcId = DgLedger.CurrentRow.Cells(DgSRNO.Name).Value
        LedgerBook.SelAcTypeID = DgLedger.CurrentRow.Cells(DgTYPE.Name).Value
        LedgerBook.BtnProceed_Click(sender, e)
    End Sub

    Private BankRowIdx As Integer = -1

    ''' <summary>
    ''' The bank accounts of the party (saved with it in PARTY.BANKDET): list, new, modify, remove.
    ''' </summary>
    Private Sub BtnBankDet_Click(sender As Object, e As EventArgs) Handles BtnBankDet.Click
        PnlBankDet.Visible = True : PnlBankDet.BringToFront()
        PnlBankDetEnt.Enabled = False : PnlBankDetGrd.Enabled = True
        DgBankAcc.Focus()
    End Sub

    Private Sub BtnBankBack_Click(sender As Object, e As EventArgs) Handles BtnBankBack.Click
        If PnlBankDetEnt.Enabled Then
            PnlBankDetEnt.Enabled = False : PnlBankDetGrd.Enabled = True : DgBankAcc.Focus()
        Else
            PnlBankDet.Visible = False
        End If
    End Sub

    Private Sub BtnBankNew_Click(sender As Object, e As EventArgs) Handles BtnBankNew.Click
        BankRowIdx = -1
        TxtBName.Text = "" : TxtBranchNm.Text = "" : txtSuppIFSC.Text = "" : TxtAcNo.Text = "" : CboAcType.SelectedIndex = -1 : TxtBSRCd.Text = "" : TxtMicrCd.Text = ""
        PnlBankDetEnt.Enabled = True : PnlBankDetGrd.Enabled = False : TxtBName.Focus()
    End Sub

    Private Sub BtnBankMod_Click(sender As Object, e As EventArgs) Handles BtnBankMod.Click
        If IsNothing(DgBankAcc.CurrentRow) Then Exit Sub
        BankRowIdx = DgBankAcc.CurrentRow.Index
        With DgBankAcc.CurrentRow
            TxtBName.Text = .Cells("DgBBanknm").Value & "" : TxtBranchNm.Text = .Cells("DgBBranch").Value & "" : txtSuppIFSC.Text = .Cells("DGBIFSC").Value & ""
            TxtAcNo.Text = .Cells("DgBAcNo").Value & "" : CboAcType.Text = .Cells("DgBAcType").Value & "" : TxtBSRCd.Text = .Cells("DgBBSRCd").Value & "" : TxtMicrCd.Text = .Cells("DgBMICR").Value & ""
        End With
        PnlBankDetEnt.Enabled = True : PnlBankDetGrd.Enabled = False : TxtBName.Focus()
    End Sub

    Private Sub BtnBankRem_Click(sender As Object, e As EventArgs) Handles BtnBankRem.Click
        If IsNothing(DgBankAcc.CurrentRow) Then Exit Sub
        If MsgBox("Do you Really Wish to Remove this Bank Account ?", vbYesNo + vbCritical + vbDefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then DgBankAcc.Rows.RemoveAt(DgBankAcc.CurrentRow.Index)
        DgBankAcc.Focus()
    End Sub

    ''' <summary>
    ''' The bank account typed in goes into the list (a new row, or the row modified); the bank
    ''' name and the account number are needed.
    ''' </summary>
    Private Sub BtnBankSave_Click(sender As Object, e As EventArgs) Handles BtnBankSave.Click
        If TxtBName.Text.Trim = "" Then MsgBox("PLEASE ENTER BANK NAME !", MsgBoxStyle.Information) : TxtBName.Focus() : Exit Sub
        If TxtAcNo.Text.Trim = "" Then MsgBox("PLEASE ENTER ACCOUNT NUMBER !", MsgBoxStyle.Information) : TxtAcNo.Focus() : Exit Sub
        If BankRowIdx < 0 Then BankRowIdx = DgBankAcc.Rows.Add()
        With DgBankAcc.Rows(BankRowIdx)
            .Cells("DgBBanknm").Value = TxtBName.Text.Trim : .Cells("DgBBranch").Value = TxtBranchNm.Text.Trim : .Cells("DGBIFSC").Value = UCase(txtSuppIFSC.Text.Trim)
            .Cells("DgBAcNo").Value = TxtAcNo.Text.Trim : .Cells("DgBAcType").Value = CboAcType.Text : .Cells("DgBBSRCd").Value = TxtBSRCd.Text.Trim : .Cells("DgBMICR").Value = TxtMicrCd.Text.Trim
        End With
        PnlBankDetEnt.Enabled = False : PnlBankDetGrd.Enabled = True : DgBankAcc.Focus()
    End Sub

    ''' <summary>
    ''' The city list comes from the help list, and a new city typed in is added to it.
    ''' </summary>
    Private Sub cbocity_GotFocus(sender As Object, e As EventArgs) Handles cbocity.GotFocus
        Dim xText As String = cbocity.Text
        FillHelpList(cbocity, CITYLIST) : cbocity.Text = xText
    End Sub

    Private Sub cbocity_LostFocus(sender As Object, e As EventArgs) Handles cbocity.LostFocus
        If cbocity.Text.Trim <> "" Then AddNewHelpValue(cbocity, CITYLIST)
    End Sub

    Private Sub cbocity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbocity.KeyPress, TxtAREA.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Ticks (or unticks) every account listed.
    ''' </summary>
    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        For Each xRow As DataGridViewRow In DgLedger.Rows
            If xRow.Visible Then xRow.Cells(DgMARK.Name).Value = ChkAll.Checked
        Next
    End Sub

    ''' <summary>
    ''' A consumer or an unregistered party has no GSTIN.
    ''' </summary>
    Private Sub CboGRegType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboGRegType.SelectedIndexChanged
        Dim xNoGstin As Boolean = (CboGRegType.SelectedIndex = 2 Or CboGRegType.SelectedIndex = 3)
        If xNoGstin Then TxtGSTIN.Text = ""
        TxtGSTIN.Enabled = Not xNoGstin
    End Sub

    ''' <summary>
    ''' The name in capitals at the start of each word only.
    ''' </summary>
    Private Sub btnCaps1stOnly_Click(sender As Object, e As EventArgs) Handles btnCaps1stOnly.Click
        TxtAccNAME.Text = StrConv(TxtAccNAME.Text.Trim, VbStrConv.ProperCase)
    End Sub

    Private Sub BtnShow_Click(sender As Object, e As EventArgs) Handles BtnShow.Click
        FillCopyGrid()
    End Sub

    ''' <summary>
    ''' The debit and credit schedules of the ticked accounts set at once (PnlDBCr).
    ''' </summary>
    Private Sub BtnSetDbCr_Click(sender As Object, e As EventArgs) Handles BtnSetDbCr.Click
        TxtSetDB.DbSourceFile = TxtDbSch.DbSourceFile : TxtSetDB.DbSourcePath = TxtDbSch.DbSourcePath : TxtSetDB.DbCondition = TxtDbSch.DbCondition
        TxtSetCr.DbSourceFile = TxtCrSch.DbSourceFile : TxtSetCr.DbSourcePath = TxtCrSch.DbSourcePath : TxtSetCr.DbCondition = TxtCrSch.DbCondition
        PnlDBCr.Visible = True : PnlDBCr.BringToFront() : TxtSetDB.Focus()
    End Sub

    Private Sub BtnDbCrBack_Click(sender As Object, e As EventArgs) Handles BtnDbCrBack.Click
        PnlDBCr.Visible = False : DgLedger.Focus()
    End Sub

    Private Sub BtnSetDBCrOK_Click(sender As Object, e As EventArgs) Handles BtnSetDBCrOK.Click
        Dim xDb As Integer = Val(TxtSetDB.HelpValues(TxtSetDB.HelpValues.Length - 1) & ""), xCr As Integer = Val(TxtSetCr.HelpValues(TxtSetCr.HelpValues.Length - 1) & "")
        If xDb = 0 Or xCr = 0 Then MsgBox("PLEASE SELECT DEBIT AND CREDIT SCHEDULE !", MsgBoxStyle.Information) : TxtSetDB.Focus() : Exit Sub
        For Each xRow As DataGridViewRow In DgLedger.Rows
            If Not CBool(xRow.Cells(DgMARK.Name).Value) Then Continue For
            DBQueryP(structParty.Con, "UPDATE PARTY SET DBSIDE = ?, CRSIDE = ? WHERE SRNO = ?", xDb, xCr, xRow.Cells(DgSRNO.Name).Value)
            If OptionFlag <> COMMONMASTER Then DBQueryP(structY.Con, "UPDATE BALANCE SET DBID = ?, CRID = ? WHERE SRNO = ?", xDb, xCr, xRow.Cells(DgSRNO.Name).Value)
            xRow.Cells(DgDBSIDE.Name).Value = xDb : xRow.Cells(DgCRSIDE.Name).Value = xCr
        Next
        BtnDbCrBack_Click(sender, e)
    End Sub

    Private Sub BtnLabel_Click(sender As Object, e As EventArgs) Handles BtnLabel.Click
        ViewReport(PRN_ACCLABELS, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' Address labels of the ticked accounts (of all listed when none is ticked), from the
    ''' ACCLABEL.HTML template (its LABELREC part once per account).
    ''' </summary>
    Public Function PrnLabelsList() As String
        Dim xAny As Boolean = DgLedger.Rows.Cast(Of DataGridViewRow).Any(Function(r) CBool(r.Cells(DgMARK.Name).Value))
        Dim xRows As New ArrayList, xArr As New ArrayList
        For Each xRow As DataGridViewRow In DgLedger.Rows
            If xAny And Not CBool(xRow.Cells(DgMARK.Name).Value) Then Continue For
            Dim xCmd As New OleDbCommand("SELECT NAME,ADD1,ADD2,AREA,CITY,PIN FROM PARTY WHERE SRNO = ?", StructParty.Con)
            xCmd.Parameters.AddWithValue("SRNO", xRow.Cells(DgSRNO.Name).Value)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            If xDr.Read Then xRows.Add(New Object() {xDr("NAME") & "", xDr("ADD1") & "", xDr("ADD2") & "", xDr("AREA") & "", xDr("CITY") & "", xDr("PIN") & ""})
            DisposeCmd(xCmd, xDr, Nothing)
        Next
        xArr.Add(New Object() {"?compname?", CompArr(CNAME)})
        xArr.Add(New Object() {"LABELREC", New Object() {xRows, "?name?", "?add1?", "?add2?", "?area?", "?city?", "?pin?"}})
        Return RBANKCASH.GetReportDetail(xArr, My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\ACCLABEL.HTML"), "", "", False, "")
    End Function

    ''' <summary>
    ''' The transporter chosen by name: CboTransId holds the SRNO at the same index (Party.2's lists).
    ''' </summary>
    Private Sub TxtTranDet_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TxtTranDet.SelectedIndexChanged
        If TxtTranDet.SelectedIndex < CboTransId.Items.Count And CboTransId.SelectedIndex <> TxtTranDet.SelectedIndex Then CboTransId.SelectedIndex = TxtTranDet.SelectedIndex
    End Sub

    Private Sub CboTransId_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboTransId.SelectedIndexChanged
        If CboTransId.SelectedIndex < TxtTranDet.Items.Count And TxtTranDet.SelectedIndex <> CboTransId.SelectedIndex Then TxtTranDet.SelectedIndex = CboTransId.SelectedIndex
    End Sub

    ''' <summary>
    ''' The depreciation rates (income tax) of the chosen block of assets; ShowRecord then picks the saved one.
    ''' </summary>
    Private Sub cboBloAss_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBloAss.SelectedIndexChanged
        Dim xRates()() As String = {New String() {"5", "10", "40"}, New String() {"10"}, New String() {"15", "30", "40", "45"}, New String() {"25"}, New String() {"20"}}
        cboRat.Items.Clear()
        If cboBloAss.SelectedIndex >= 0 And cboBloAss.SelectedIndex < xRates.Length Then cboRat.Items.AddRange(xRates(cboBloAss.SelectedIndex))
        If cboRat.Items.Count > 0 Then cboRat.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The rate of the chosen TDS section (its first rate column) when no rate is typed.
    ''' </summary>
    Private Sub TxtOSect_Leave(sender As Object, e As EventArgs) Handles TxtOSect.Leave
        If TxtOSect.Text.Trim <> "" And Val(TxtTdsRate.Text) = 0 Then TxtTdsRate.Text = Val(TxtOSect.HelpValues(2) & "")
    End Sub

    ''' <summary>
    ''' A blank country is India; only an Indian party takes a state.
    ''' </summary>
    Private Sub cboCountry_Leave(sender As Object, e As EventArgs) Handles cboCountry.Leave
        If cboCountry.Text.Trim = "" Then cboCountry.Text = "India"
        CboState.Enabled = (cboCountry.Text.Trim.ToUpper = "INDIA")
        If Not CboState.Enabled Then CboState.Text = ""
    End Sub

    ''' <summary>
    ''' The groups already given to accounts: the chosen one goes to TxtPGroup with its code.
    ''' </summary>
    Private Sub btnGroup_Click(sender As Object, e As EventArgs) Handles btnGroup.Click
        Dim xMenu As New ContextMenuStrip
        Dim xCmd As New OleDbCommand("SELECT DISTINCT PGROUP, PGROUPID FROM PARTY WHERE PGROUP <> '' ORDER BY PGROUP", StructParty.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xId As Integer = Val(xDr("PGROUPID").ToString), xNm As String = xDr("PGROUP").ToString
            AddHandler xMenu.Items.Add(xNm).Click, Sub()
                                                      TxtPGroup.Text = xNm : GgroupId = xId : TxtPGroup.Focus()
                                                  End Sub
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        If xMenu.Items.Count = 0 Then MsgBox("NO GROUP IS GIVEN TO ANY ACCOUNT !", MsgBoxStyle.Information) : Exit Sub
        xMenu.Show(btnGroup, 0, btnGroup.Height)
    End Sub

    ''' <summary>
    ''' Gives every group name one code (PGROUPID), numbered in name order.
    ''' </summary>
    Private Sub btnSetGroupCode_Click(sender As Object, e As EventArgs) Handles btnSetGroupCode.Click
        Dim xGroups As New List(Of String)
        Dim xCmd As New OleDbCommand("SELECT DISTINCT PGROUP FROM PARTY WHERE PGROUP <> '' ORDER BY PGROUP", StructParty.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read : xGroups.Add(xDr(0).ToString) : End While
        DisposeCmd(xCmd, xDr, Nothing)
        For I As Integer = 0 To xGroups.Count - 1
            DBQueryP(StructParty.Con, "UPDATE PARTY SET PGROUPID = ? WHERE PGROUP = ?", I + 1, xGroups(I))
        Next
        DBQuery(StructParty.Con, "UPDATE PARTY SET PGROUPID = 0 WHERE PGROUP = ''", False, True, "")
        MsgBox("GROUP CODES ARE SET !", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The listed accounts as a tab separated sheet, opened in the spreadsheet program.
    ''' </summary>
    Private Sub btnExcelView_Click(sender As Object, e As EventArgs) Handles btnExcelView.Click
        Dim xFile As String = IO.Path.Combine(IO.Path.GetTempPath, "LEDGERACCOUNTS.xls")
        Dim xSb As New System.Text.StringBuilder, xCols = DgLedger.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible And c.Name <> DgMARK.Name).ToList
        xSb.AppendLine(String.Join(vbTab, xCols.Select(Function(c) c.HeaderText)))
        For Each xRow As DataGridViewRow In DgLedger.Rows
            xSb.AppendLine(String.Join(vbTab, xCols.Select(Function(c) xRow.Cells(c.Name).Value & "")))
        Next
        IO.File.WriteAllText(xFile, xSb.ToString)
        ShowXlsFile(xFile)
    End Sub

    ''' <summary>
    ''' Checks the form of every listed GSTIN (Tool.ValidateGSTIN) and names the wrong ones.
    ''' </summary>
    Private Sub btnGSTNValidation_Click(sender As Object, e As EventArgs) Handles btnGSTNValidation.Click
        Dim xWrong As New System.Text.StringBuilder
        For Each xRow As DataGridViewRow In DgLedger.Rows
            Dim xGSTIN As String = (xRow.Cells(DgGSTNO.Name).Value & "").Trim
            If xGSTIN = "" Then Continue For
            Dim xErr As ArrayList = ValidateGSTIN(xGSTIN)
            If xErr.Count > 0 Then xWrong.AppendLine(xRow.Cells(DgNAME.Name).Value & " : " & xGSTIN & " - " & xErr(0))
        Next
        MsgBox(IIf(xWrong.Length = 0, "ALL GSTIN ARE VALID !", "INVALID GSTIN :" & vbCrLf & xWrong.ToString), MsgBoxStyle.Information, "GSTIN Validation")
    End Sub

    ''' <summary>
    ''' Verifies the GSTIN of the ticked accounts (or of the current one) on the GST portal: GSTINVerify
    ''' takes the rows {id, GSTIN, name}.
    ''' </summary>
    Private Sub btnVerifyGSTIN_Click(sender As Object, e As EventArgs) Handles btnVerifyGSTIN.Click
        Dim xArr As New ArrayList
        For Each xRow As DataGridViewRow In DgLedger.Rows
            If (xRow.Cells(DgMARK.Name).Value = True Or (xRow Is DgLedger.CurrentRow)) AndAlso (xRow.Cells(DgGSTNO.Name).Value & "").Trim <> "" Then
                xArr.Add(New Object() {xRow.Cells(DgSRNO.Name).Value, (xRow.Cells(DgGSTNO.Name).Value & "").Trim, xRow.Cells(DgNAME.Name).Value & ""})
            End If
        Next
        If xArr.Count = 0 Then MsgBox("PLEASE SELECT ACCOUNT WITH GSTIN !", MsgBoxStyle.Information) : Exit Sub
        GSTINVerify.OptionFlag = GSTINVerify.GSTINVERIFY
        GSTINVerify.UserArr = xArr : GSTINVerify.cArrIndex = 0
        GSTINVerify.Show()
    End Sub

End Class
End Namespace
