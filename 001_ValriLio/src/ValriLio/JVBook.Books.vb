Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The journal voucher book: list, new, modify, remove and save of JOUR vouchers, one-to-one
''' (debit account, credit account, amount) or one-to-many (JOPT1 = 1: the rows of JOURM against
''' the single side, JOPT2 = DEBIT when the debit side is the single one).
''' </summary>
Partial Public Class JVBook
    Inherits System.Windows.Forms.Form

    Private Sub JVBook_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me, -1, -1, -1, True)
            FillPartyHelp("")
            FormSkin.DGridSkin(DgParty, -1)
            FormSkin.DGridSkin(DGrdLst, -1)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            cmdstr = "SELECT * FROM JOUR ORDER BY DATE"
            PnlGrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            PnlGrid.DbPassword = MstrPswd
            PnlJVEntry.Visible = False : PnlDet.Visible = False : PnlParty.Visible = False : PnlMultiJV.Visible = False
            FillGrid()
            If QuickEntry Then BTNNEW_Click(sender, e) Else DGrdLst.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub FillPartyHelp(ByVal xCond As String)
        Dim xDt As New DataTable
        Dim xAdp As New OleDbDataAdapter("SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE" & xCond & " ORDER BY PARTYNM", structY.Con)
        xAdp.Fill(xDt)
        DgParty.Rows.Clear()
        For Each xRow As DataRow In xDt.Rows
            DgParty.Rows.Add(xRow("PARTYNM"), xRow("TYPE"), xRow("PARTYPTY"), xRow("GSTNO"), xRow("CLBAL"), xRow("PAREA"), xRow("PCITY"), xRow("SRNO"))
        Next
    End Sub

    Private Sub FillGrid()
        Dim xCmd As OleDbCommand = Nothing, xDr As OleDbDataReader = Nothing
        Try
            xCmd = New OleDbCommand(cmdstr, structY.Con)
            xDr = xCmd.ExecuteReader
            DGrdLst.Rows.Clear()
            While xDr.Read
                DGrdLst.Rows.Add(1)
                UpdtDgRow(DGrdLst.RowCount - 1, xDr)
            End While
            DisposeCmd(xCmd, xDr, Nothing)
            DisableCtrl()
        Catch
            DisposeCmd(xCmd, xDr, Nothing)
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' One grid row from pDr; without pDr the voucher JVBookID is read again.
    ''' </summary>
    Private Sub UpdtDgRow(ByVal i As Integer, ByVal pDr As OleDbDataReader)
        Dim xCmd As OleDbCommand = Nothing
        Try
            If IsNothing(pDr) Then
                If ModifyFlag Then
                    i = DGrdLst.CurrentRow.Index
                Else
                    DGrdLst.Rows.Add(1)
                    i = DGrdLst.RowCount - 1
                End If
                xCmd = New OleDbCommand("SELECT * FROM JOUR WHERE SRNO = ?", structY.Con)
                xCmd.Parameters.AddWithValue("?", JVBookID)
                pDr = xCmd.ExecuteReader
                pDr.Read()
            End If
            If pDr.HasRows Then
                For Each xCol As DataGridViewColumn In DGrdLst.Columns
                    If xCol.DataPropertyName <> "" And xCol.DataPropertyName <> "DDATE" Then
                        Try
                            Dim xVal = pDr(xCol.DataPropertyName)
                            DGrdLst.Rows(i).Cells(xCol.Index).Value = IIf(IsDBNull(xVal), Nothing, xVal)
                        Catch
                        End Try
                    End If
                Next
                DGrdLst.Rows(i).Cells(DDgDATE.Name).Value = SetDateInShowFormat(pDr("DATE").ToString)
                DGrdLst.Rows(i).Cells(DgACCTYPESTR.Name).Value = pDr("DPARTYTY").ToString
                DGrdLst.Rows(i).Cells(DgCRACCTYPESTR.Name).Value = pDr("CPARTYTY").ToString
                DGrdLst.Rows(i).Cells(dbO2M.Name).Value = IIf(Val(pDr("JOPT1").ToString) = 1, "Y", "")
                DGrdLst.Rows(i).Cells(DgM_D_C.Name).Value = Val(pDr("JOPT2").ToString)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
        If Not IsNothing(xCmd) Then
            DisposeCmd(xCmd, pDr, Nothing)
            DGrdLst.CurrentCell = DGrdLst.Rows(i).Cells(DDgDATE.Name)
            DisableCtrl()
        End If
    End Sub

    Private Sub DisableCtrl()
        Dim xHas As Boolean = DGrdLst.RowCount > 0
        BtnMod.Enabled = xHas : BtnRem.Enabled = xHas : BtnPrnt.Enabled = xHas
        If xHas And rowid < DGrdLst.RowCount And rowid >= 0 Then DGrdLst.CurrentCell = DGrdLst.Rows(rowid).Cells(DDgDATE.Name)
    End Sub

    Private Sub BTNNEW_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        If LAddJV = False Then MsgBox("You can not add detail !", MsgBoxStyle.Information) : Exit Sub
        LblNewMod.Text = "NEW ENTRY"
        ClearText(Me, Nothing)
        ModifyFlag = False : JVBookID = 0
        DbAcId = 0 : DbAcType = 0 : DbAcTypeStr = "" : CrAcId = 0 : CrAcType = 0 : CrAcTypeStr = ""
        rowid = DGrdLst.RowCount
        TxtDJVNO.Text = Val(GetValue(structY.Con, "SELECT MAX(VAL(DJVNO)) FROM Jour", False)) + 1
        DtDate.SetDateInShowFormat(DateTodayStr, False)
        Rd1.Checked = True : DgUForm.Rows.Clear()
        PnlJVEntry.Visible = True : PnlJVEntry.BringToFront()
        PnlGrid.Enabled = False
        DtDate.Focus()
    End Sub

    Private Sub btnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        If LModJV = False Then MsgBox("You can not modify detail !", MsgBoxStyle.Information) : Exit Sub
        LblNewMod.Text = "MODIFY ENTRY"
        ModifyFlag = True
        rowid = DGrdLst.CurrentRow.Index
        ShowRecord()
        PnlJVEntry.Visible = True : PnlJVEntry.BringToFront()
        PnlGrid.Enabled = False
        DtDate.Focus()
    End Sub

    Private Sub ShowRecord()
        Dim r As DataGridViewRow = DGrdLst.CurrentRow
        JVBookID = r.Cells(DgSRNO.Name).Value
        DtDate.SetDateInShowFormat(r.Cells(DgDate.Name).Value & "", False)
        TxtDJVNO.Text = r.Cells(DgDJVNO.Name).Value & ""
        DbAcId = Val(r.Cells(DgACC.Name).Value & "") : DbAcType = Val(r.Cells(DgACCTYPE.Name).Value & "") : DbAcTypeStr = r.Cells(DgACCTYPESTR.Name).Value & ""
        CrAcId = Val(r.Cells(DgCRACC.Name).Value & "") : CrAcType = Val(r.Cells(DgCRACCTYPE.Name).Value & "") : CrAcTypeStr = r.Cells(DgCRACCTYPESTR.Name).Value & ""
        TxtDebit.Text = r.Cells(DgDPARTYNM.Name).Value & ""
        TxtCredit.Text = r.Cells(DgCPARTYNM.Name).Value & ""
        TxtAMOUNT.Text = Math.Abs(Val(r.Cells(DgAMOUNT.Name).Value & ""))
        TxtREMARK.Text = r.Cells(DgREMARK.Name).Value & ""
        DgUForm.Rows.Clear()
        If r.Cells(dbO2M.Name).Value & "" = "Y" Then
            Rd2.Checked = True
            Dim xManyDebit As Boolean = Val(r.Cells(DgM_D_C.Name).Value & "") <> DEBIT
            RdDebit.Checked = xManyDebit : RdCredit.Checked = Not xManyDebit
            Dim xCmd As New OleDbCommand("SELECT * FROM JOURM WHERE JLINK = ? ORDER BY SRNO", structY.Con)
            xCmd.Parameters.AddWithValue("?", JVBookID)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            While xDr.Read
                If xManyDebit Then
                    DgUForm.Rows.Add(xDr("DPARTYNM"), xDr("AMOUNT"), xDr("ACC"), xDr("ACCTYPE"), xDr("DPARTYTY"), xDr("SRNO"), xDr("REMARK"))
                Else
                    DgUForm.Rows.Add(xDr("CPARTYNM"), xDr("AMOUNT"), xDr("CRACC"), xDr("CRACCTYPE"), xDr("CPARTYTY"), xDr("SRNO"), xDr("REMARK"))
                End If
            End While
            DisposeCmd(xCmd, xDr, Nothing)
        Else
            Rd1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Takes the voucher's effect off BALANCE and the ledger and removes its JOURM rows.
    ''' </summary>
    Private Sub JVReverseEff(ByVal xJVId As Integer)
        Dim xCmd As New OleDbCommand("SELECT * FROM JOUR WHERE SRNO = ?", structY.Con)
        xCmd.Parameters.AddWithValue("?", xJVId)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        xDr.Read()
        If xDr.HasRows Then
            If Val(xDr("JOPT1").ToString) = 1 Then
                Dim xCmdM As New OleDbCommand("SELECT * FROM JOURM WHERE JLINK = ?", structY.Con)
                xCmdM.Parameters.AddWithValue("?", xJVId)
                Dim xDrM As OleDbDataReader = xCmdM.ExecuteReader
                While xDrM.Read
                    PostEntToBal(xDrM("ACC"), DEBIT, SUBTRACT, Math.Abs(Val(xDrM("AMOUNT").ToString)))
                    PostEntToBal(xDrM("CRACC"), CREDIT, SUBTRACT, Math.Abs(Val(xDrM("AMOUNT").ToString)))
                End While
                DisposeCmd(xCmdM, xDrM, Nothing)
                DBQueryP(structY.Con, "DELETE FROM JOURM WHERE JLINK = ?", xJVId)
            Else
                PostEntToBal(xDr("ACC"), DEBIT, SUBTRACT, Math.Abs(Val(xDr("AMOUNT").ToString)))
                PostEntToBal(xDr("CRACC"), CREDIT, SUBTRACT, Math.Abs(Val(xDr("AMOUNT").ToString)))
            End If
        End If
        DisposeCmd(xCmd, xDr, Nothing)
        LedgBackEff(L_JOUR, xJVId)
    End Sub

    ''' <summary>
    ''' Checks the voucher and writes it: JOUR (and JOURM), the ledger rows and the balances of
    ''' both sides. Returns False, with the reason shown, when a field is missing or the sides
    ''' are the same account.
    ''' </summary>
    Public Function SaveRecord() As Boolean
        Dim xMany As Boolean = Rd2.Checked
        Dim xManyDebit As Boolean = xMany And RdDebit.Checked
        Dim xTotal As Double = 0
        If xMany Then
            For Each xRow As DataGridViewRow In DgUForm.Rows
                If Not xRow.IsNewRow Then xTotal += Math.Abs(Val(xRow.Cells(DgAmt.Name).Value & ""))
            Next
        Else
            xTotal = Math.Abs(TxtAMOUNT.Value)
        End If
        ' The journal's column of the month lock is 5; a month outside 1 to 12 skips the check.
        Dim LockMonth As Integer = DateModule.Month(DtDate.Text)
        If LockMonth >= 1 And LockMonth <= 12 Then
            If LockSetupArr(LockMonth, 5) = 1 Then MsgBox("You can not insert record in this month !", MsgBoxStyle.Information) : Return False
        End If
        If DtDate.IsBlankDate("", False) Then
            MsgBox("PLEASE ENTER TRANSACTION DATE !", MsgBoxStyle.Information, "ERROR") : DtDate.Focus() : Return False
        ElseIf Not DateModule.IsValidDate(DtDate.Text, "01/04/" & CurrYear, "31/03/" & (CurrYear + 1)) Then
            DtDate.Focus() : Return False
        ElseIf (Not xManyDebit And DbAcId <= 0) Or TxtDebit.Text.Trim = "" And Not xManyDebit Then
            MsgBox("PLEASE SELECT DEBIT A/C FROM THE LIST !", MsgBoxStyle.Information, "ERROR") : TxtDebit.Focus() : Return False
        ElseIf (xManyDebit Or Not xMany) And (CrAcId <= 0 Or TxtCredit.Text.Trim = "") Then
            MsgBox("PLEASE SELECT CREDIT A/C FROM THE LIST !", MsgBoxStyle.Information, "ERROR") : TxtCredit.Focus() : Return False
        ElseIf Not xMany And DbAcId = CrAcId Then
            MsgBox("SAME ACCOUNTS ARE NOT ALLOWED !", MsgBoxStyle.Information, "ERROR") : TxtCredit.Focus() : Return False
        ElseIf xTotal = 0 Then
            MsgBox("PLEASE ENTER AMOUNT !", MsgBoxStyle.Information, "ERROR") : TxtAMOUNT.Focus() : Return False
        End If
        Try
            If ModifyFlag Then
                JVReverseEff(JVBookID)
            Else
                JVBookID = GetNextId(structY.Con, "Jour", -1)
                DBQuery(structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & JVBookID & ")", True, True, " SRNO=" & JVBookID)
            End If
            Dim xDate As String = DtDate.SetDateInSaveFormat
            Dim xDbNm As String = IIf(xManyDebit, "", TxtDebit.Text.Trim), xCrNm As String = IIf(xMany And Not xManyDebit, "", TxtCredit.Text.Trim)
            DBQueryP(structY.Con, "UPDATE Jour SET [LINK] = ?, [JVNO] = ?, [DATE] = ?, [DJVNO] = ?, [ACC] = ?, [ACCTYPE] = ?, [CRACC] = ?, [CRACCTYPE] = ?, [AMOUNT] = ?, [DPARTYNM] = ?, [DPARTYTY] = ?, [CPARTYNM] = ?, [CPARTYTY] = ?, [REMARK] = ?, [JOPT1] = ?, [JOPT2] = ? WHERE [SRNO] = ?",
                     JVBookID, JVBookID.ToString, xDate, TxtDJVNO.Text.Trim, IIf(xManyDebit, 0, DbAcId), IIf(xManyDebit, 0, DbAcType), IIf(xMany And Not xManyDebit, 0, CrAcId), IIf(xMany And Not xManyDebit, 0, CrAcType),
                     xTotal, xDbNm, IIf(xManyDebit, "", DbAcTypeStr), xCrNm, IIf(xMany And Not xManyDebit, "", CrAcTypeStr), TxtREMARK.Text.Trim, IIf(xMany, 1, 0), IIf(xManyDebit, CREDIT, DEBIT), JVBookID)
            If xMany Then
                For Each xRow As DataGridViewRow In DgUForm.Rows
                    If xRow.IsNewRow Then Continue For
                    Dim xAmt As Double = Math.Abs(Val(xRow.Cells(DgAmt.Name).Value & ""))
                    If xAmt = 0 Then Continue For
                    Dim xAcc As Integer = Val(xRow.Cells(DGACID.Name).Value & ""), xAccTy As Integer = Val(xRow.Cells(DgACCTYPE1.Name).Value & "")
                    Dim xD As Integer = IIf(xManyDebit, xAcc, DbAcId), xC As Integer = IIf(xManyDebit, CrAcId, xAcc)
                    Dim xMId As Integer = GetNextId(structY.Con, "Jourm", -1)
                    DBQuery(structY.Con, "INSERT INTO Jourm (SRNO,JLINK) VALUES (" & xMId & "," & JVBookID & ")", True, True, "")
                    DBQueryP(structY.Con, "UPDATE Jourm SET [LINK] = ?, [JVNO] = ?, [DATE] = ?, [DJVNO] = ?, [ACC] = ?, [ACCTYPE] = ?, [CRACC] = ?, [CRACCTYPE] = ?, [AMOUNT] = ?, [DPARTYNM] = ?, [DPARTYTY] = ?, [CPARTYNM] = ?, [CPARTYTY] = ?, [REMARK] = ? WHERE [SRNO] = ?",
                             xMId, xMId.ToString, xDate, TxtDJVNO.Text.Trim, xD, IIf(xManyDebit, xAccTy, DbAcType), xC, IIf(xManyDebit, CrAcType, xAccTy), xAmt,
                             IIf(xManyDebit, xRow.Cells(DgAcc1.Name).Value & "", TxtDebit.Text.Trim), IIf(xManyDebit, xRow.Cells(DgACTYPE1STR.Name).Value & "", DbAcTypeStr),
                             IIf(xManyDebit, TxtCredit.Text.Trim, xRow.Cells(DgAcc1.Name).Value & ""), IIf(xManyDebit, CrAcTypeStr, xRow.Cells(DgACTYPE1STR.Name).Value & ""), xRow.Cells(DgRem1.Name).Value & "", xMId)
                    PostJVEffect(xD, xC, xAmt, xDate, xRow.Cells(DgRem1.Name).Value & "")
                Next
            Else
                PostJVEffect(DbAcId, CrAcId, xTotal, xDate, TxtREMARK.Text.Trim)
            End If
            Return True
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
            Return False
        End Try
    End Function

    Private Sub PostJVEffect(ByVal xDbAcc As Integer, ByVal xCrAcc As Integer, ByVal xAmt As Double, ByVal xDate As String, ByVal xRemark As String)
        PostEntToBal(xDbAcc, DEBIT, ADDITION, xAmt)
        PostEntToBal(xCrAcc, CREDIT, ADDITION, xAmt)
        Dim LedgerRow(9) As Object
        LedgerRow(LDATE) = xDate : LedgerRow(LADATE) = ""
        LedgerRow(LDBACC) = xDbAcc : LedgerRow(LCRACC) = xCrAcc : LedgerRow(LAMNT) = xAmt
        LedgerRow(LREFNO) = TxtDJVNO.Text.Trim : LedgerRow(LREMARK) = xRemark : LedgerRow(LLINK) = JVBookID
        PostToLedg(LedgerRow, False, L_JOUR)
    End Sub

    Private Sub BTNSAVE_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        If SaveRecord() Then
            UpdtDgRow(0, Nothing)
            If ModifyFlag Then BTNBACK_Click(sender, e) Else BTNNEW_Click(sender, e)
        End If
    End Sub

    Private Sub BTNBACK_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        If PnlParty.Visible Then BtnPartyBack_Click(sender, e) : Exit Sub
        If PnlDet.Visible Then BtnUBack_Click(sender, e) : Exit Sub
        If QuickEntry Then Me.Close() : Exit Sub
        PnlJVEntry.Visible = False
        PnlGrid.Enabled = True
        ModifyFlag = False
        DGrdLst.Focus()
    End Sub

    Private Sub btnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        Try
            If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
            If LDelJV = False Then MsgBox("You can not remove detail !", MsgBoxStyle.Information) : Exit Sub
            If Val(DGrdLst.CurrentRow.Cells(DgBCSRNO.Name).Value & "") > 0 Then
                MsgBox("Entry is from Different Source (BANK or CASH)" & vbCrLf & vbCrLf & "YOU ARE NOT ALLOWED TO DELETE IT !", MsgBoxStyle.OkOnly) : Exit Sub
            End If
            Dim LMonth As Integer = DateModule.Month(CStr(DGrdLst.CurrentRow.Cells(DDgDATE.Name).Value))
            If LMonth >= 1 And LMonth <= 12 Then
                If LockSetupArr(LMonth, 5) = 1 Then MsgBox("You can not remove record in this month !", MsgBoxStyle.Information) : Exit Sub
            End If
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                JVBookID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                JVReverseEff(JVBookID)
                DBQueryP(structY.Con, "DELETE FROM Jour WHERE SRNO = ?", JVBookID)
                rowid = DGrdLst.CurrentRow.Index
                DGrdLst.Rows.RemoveAt(rowid)
                If rowid >= DGrdLst.RowCount Then rowid = DGrdLst.RowCount - 1
                DisableCtrl()
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        DGrdLst.Focus()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click, BtnExit.Click
        Me.Close()
    End Sub

    Private Sub DGrdLst_KeyDown(sender As Object, e As KeyEventArgs) Handles DGrdLst.KeyDown
        If e.KeyCode = Keys.Enter And BtnMod.Enabled Then
            e.Handled = True : btnMod_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub DGrdLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        lblJVfromOth.Visible = Val(DGrdLst.CurrentRow.Cells(DgBCSRNO.Name).Value & "") > 0
        lblOne2Many.Visible = DGrdLst.CurrentRow.Cells(dbO2M.Name).Value & "" = "Y"
    End Sub

    Private Sub CboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged
        If CboMonth.SelectedIndex <= 0 Then
            cmdstr = "SELECT * FROM JOUR ORDER BY DATE"
        Else
            ' Months count from April: index 1 is April, index 12 March of the next year.
            Dim xMon As Integer = (CboMonth.SelectedIndex + 2) Mod 12 + 1
            Dim xYr As Integer = IIf(xMon >= 4, CurrYear, CurrYear + 1)
            cmdstr = "SELECT * FROM JOUR WHERE VAL(MID([DATE],1,6)) = " & (xYr * 100 + xMon) & " ORDER BY DATE"
        End If
        FillGrid()
    End Sub

    Private Sub cboJVEntry_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJVEntry.SelectedIndexChanged
        Select Case cboJVEntry.SelectedIndex
            Case 1 : cmdstr = "SELECT * FROM JOUR WHERE VAL(BCSRNO & '') = 0 ORDER BY DATE"
            Case 2 : cmdstr = "SELECT * FROM JOUR WHERE VAL(BCSRNO & '') > 0 ORDER BY DATE"
            Case Else : cmdstr = "SELECT * FROM JOUR ORDER BY DATE"
        End Select
        FillGrid()
    End Sub

    Private Sub Rd1_CheckedChanged(sender As Object, e As EventArgs) Handles Rd1.CheckedChanged, Rd2.CheckedChanged, RdDebit.CheckedChanged, RdCredit.CheckedChanged
        Dim xMany As Boolean = Rd2.Checked
        Panel3.Enabled = xMany
        BtnDBDet.Visible = xMany And RdDebit.Checked : BtnCRDet.Visible = xMany And RdCredit.Checked
        TxtDebit.Enabled = Not (xMany And RdDebit.Checked) : BtnDebitHelp.Enabled = TxtDebit.Enabled
        TxtCredit.Enabled = Not (xMany And RdCredit.Checked) : BtnCreditHelp.Enabled = TxtCredit.Enabled
        TxtAMOUNT.Enabled = Not xMany
        If xMany And Not RdDebit.Checked And Not RdCredit.Checked Then RdDebit.Checked = True
    End Sub

    Private Sub Rd1_KeyDown(sender As Object, e As KeyEventArgs) Handles Rd1.KeyDown, Rd2.KeyDown, RdDebit.KeyDown, RdCredit.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Opens the account list for the debit ("D"), credit ("C") or detail ("U") account.
    ''' </summary>
    Private Sub OpenPartyHelp(ByVal xFlag As String)
        DCHelpFlag = xFlag
        PnlParty.Visible = True : PnlParty.BringToFront()
        PnlJVEntry.Enabled = False : PnlDet.Enabled = False
        TxtMSearch.Text = "" : DgParty.Focus()
    End Sub

    Private Sub BtnDebitHelp_Click(sender As Object, e As EventArgs) Handles BtnDebitHelp.Click
        OpenPartyHelp("D")
    End Sub

    Private Sub BtnCreditHelp_Click(sender As Object, e As EventArgs) Handles BtnCreditHelp.Click
        OpenPartyHelp("C")
    End Sub

    Private Sub BtnAcc1Help_Click(sender As Object, e As EventArgs) Handles BtnAcc1Help.Click
        OpenPartyHelp("U")
    End Sub

    Private Sub TxtDebit_GotFocus(sender As Object, e As EventArgs) Handles TxtDebit.GotFocus
        If TxtDebit.Text.Trim = "" Then
            If Not DHlpOpenFlag Then DHlpOpenFlag = True : BtnDebitHelp_Click(sender, e) Else DHlpOpenFlag = False
        End If
    End Sub

    Private Sub TxtCredit_GotFocus(sender As Object, e As EventArgs) Handles TxtCredit.GotFocus
        If TxtCredit.Text.Trim = "" Then
            If Not CHlpOpenFlag Then CHlpOpenFlag = True : BtnCreditHelp_Click(sender, e) Else CHlpOpenFlag = False
        End If
    End Sub

    Private Sub TxtDebit_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtDebit.KeyDown, TxtCredit.KeyDown
        If e.KeyCode = Keys.Space Or e.KeyCode = Keys.F1 Then
            If sender Is TxtDebit Then BtnDebitHelp_Click(sender, e) Else BtnCreditHelp_Click(sender, e)
        Else
            ContKyDwn(sender, e.KeyCode)
        End If
    End Sub

    ''' <summary>
    ''' A typed account name loses the account chosen before it.
    ''' </summary>
    Private Sub TxtDebit_TextChanged(sender As Object, e As EventArgs) Handles TxtDebit.TextChanged, TxtCredit.TextChanged
        If sender Is TxtDebit Then
            If TxtDebit.Text.Trim = "" Then DbAcId = 0
        Else
            If TxtCredit.Text.Trim = "" Then CrAcId = 0
        End If
    End Sub

    ''' <summary>
    ''' Takes the current account of the list into the field that opened it.
    ''' </summary>
    Private Sub DgParty_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgParty.CellDoubleClick
        If IsNothing(DgParty.CurrentRow) Then Exit Sub
        Dim r As DataGridViewRow = DgParty.CurrentRow
        Dim xNm As String = r.Cells(DgPName.Name).Value & "", xId As Integer = Val(r.Cells(DgPSrNo.Name).Value & "")
        Dim xTy As Integer = Val(r.Cells(DgPTypeH.Name).Value & ""), xTyStr As String = r.Cells(DgPTypeStr.Name).Value & ""
        Select Case DCHelpFlag
            Case "D" : TxtDebit.Text = xNm : DbAcId = xId : DbAcType = xTy : DbAcTypeStr = xTyStr
            Case "C" : TxtCredit.Text = xNm : CrAcId = xId : CrAcType = xTy : CrAcTypeStr = xTyStr
            Case "U" : TxtAcc1.Text = xNm : DetAcID = xId : DetAcType = xTy : DetAcTypeStr = xTyStr : DetClBal = Val(r.Cells(DgPCLBAL.Name).Value & "")
                lblClosingBal.Text = DetClBal
        End Select
        BtnPartyBack_Click(sender, e)
    End Sub

    Private Sub DgParty_KeyDown(sender As Object, e As KeyEventArgs) Handles DgParty.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True : DgParty_CellDoubleClick(sender, Nothing)
        ElseIf e.KeyCode = Keys.Escape Then
            BtnPartyBack_Click(sender, e)
        End If
    End Sub

    Private Sub BtnPartyBack_Click(sender As Object, e As EventArgs) Handles BtnPartyBack.Click
        PnlParty.Visible = False
        PnlJVEntry.Enabled = True : PnlDet.Enabled = True
        Select Case DCHelpFlag
            Case "D" : TxtCredit.Focus()
            Case "C" : If TxtAMOUNT.Enabled Then TxtAMOUNT.Focus() Else TxtREMARK.Focus()
            Case "U" : TxtAmt.Focus()
        End Select
    End Sub

    Private Sub PnlParty_VisibleChanged(sender As Object, e As EventArgs) Handles PnlParty.VisibleChanged
        If PnlParty.Visible Then TxtMSearch.Focus()
    End Sub

    Private Sub TxtMSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtMSearch.TextChanged
        For Each xRow As DataGridViewRow In DgParty.Rows
            If UCase(xRow.Cells(DgPName.Name).Value & "").StartsWith(UCase(TxtMSearch.Text.Trim)) Then DgParty.CurrentCell = xRow.Cells(DgPName.Name) : Exit For
        Next
    End Sub

    Private Sub CmbHPCate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbHPCate.SelectedIndexChanged
        btnfilter_Click(sender, e)
    End Sub

    Private Sub btnfilter_Click(sender As Object, e As EventArgs) Handles btnfilter.Click
        If CmbHPCate.SelectedIndex > 0 Then
            FillPartyHelp(" WHERE PARTYPTY = '" & Replace(CmbHPCate.Text, "'", "''") & "'")
        Else
            FillPartyHelp("")
        End If
    End Sub

    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        CmbHPCate.SelectedIndex = -1 : FillPartyHelp("")
    End Sub

    Private Sub BtnPNew_Click(sender As Object, e As EventArgs) Handles BtnPNew.Click
        Party.CloseMe = False : Party.InvFlag = True : Party.PartyID = 0
        Party.Show()
    End Sub

    Private Sub BtnPMod_Click(sender As Object, e As EventArgs) Handles BtnPMod.Click
        If IsNothing(DgParty.CurrentRow) Then Exit Sub
        Party.CloseMe = False : Party.InvFlag = True
        Party.PartyID = DgParty.CurrentRow.Cells(DgPSrNo.Name).Value
        Party.Show()
    End Sub

    ''' <summary>
    ''' The rows of the many side of a one-to-many voucher.
    ''' </summary>
    Private Sub BtnDBDet_Click(sender As Object, e As EventArgs) Handles BtnDBDet.Click, BtnCRDet.Click
        LblDetText.Text = IIf(sender Is BtnDBDet, "DEBIT ACCOUNTS", "CREDIT ACCOUNTS")
        PnlDet.Visible = True : PnlDet.BringToFront()
        PnlUGrd.Visible = True : PnlUEnt.Visible = False
        PnlJVEntry.Enabled = False
        DgUForm.Focus()
    End Sub

    Private Sub BtnUBack_Click(sender As Object, e As EventArgs) Handles BtnUBack.Click
        Dim xTot As Double = 0
        For Each xRow As DataGridViewRow In DgUForm.Rows
            If Not xRow.IsNewRow Then xTot += Math.Abs(Val(xRow.Cells(DgAmt.Name).Value & ""))
        Next
        TxtAMOUNT.Text = xTot
        PnlDet.Visible = False : PnlJVEntry.Enabled = True
        TxtREMARK.Focus()
    End Sub

    Private Sub BtnUNew_Click(sender As Object, e As EventArgs) Handles BtnUNew.Click
        AddFlag = True
        TxtAcc1.Text = "" : TxtAmt.Text = "0" : txtRemark1.Text = "" : DetAcID = 0 : lblClosingBal.Text = ""
        PnlUEnt.Visible = True : PnlUEnt.Enabled = True : PnlUEnt.BringToFront() : PnlUGrd.Enabled = False
        TxtAcc1.Focus()
    End Sub

    Private Sub BtnUMod_Click(sender As Object, e As EventArgs) Handles BtnUMod.Click
        If IsNothing(DgUForm.CurrentRow) OrElse DgUForm.CurrentRow.IsNewRow Then Exit Sub
        AddFlag = False
        Dim r As DataGridViewRow = DgUForm.CurrentRow
        TxtAcc1.Text = r.Cells(DgAcc1.Name).Value & "" : TxtAmt.Text = Val(r.Cells(DgAmt.Name).Value & "")
        DetAcID = Val(r.Cells(DGACID.Name).Value & "") : DetAcType = Val(r.Cells(DgACCTYPE1.Name).Value & "") : DetAcTypeStr = r.Cells(DgACTYPE1STR.Name).Value & ""
        txtRemark1.Text = r.Cells(DgRem1.Name).Value & ""
        PnlUEnt.Visible = True : PnlUEnt.Enabled = True : PnlUEnt.BringToFront() : PnlUGrd.Enabled = False
        TxtAmt.Focus()
    End Sub

    Private Sub BtnUDel_Click(sender As Object, e As EventArgs) Handles BtnUDel.Click
        If IsNothing(DgUForm.CurrentRow) OrElse DgUForm.CurrentRow.IsNewRow Then Exit Sub
        DgUForm.Rows.Remove(DgUForm.CurrentRow)
    End Sub

    Private Sub BtnUSave_Click(sender As Object, e As EventArgs) Handles BtnUSave.Click
        If DetAcID <= 0 Or TxtAcc1.Text.Trim = "" Then MsgBox("PLEASE SELECT A/C FROM THE LIST !", MsgBoxStyle.Information, "ERROR") : TxtAcc1.Focus() : Exit Sub
        If TxtAmt.Value = 0 Then MsgBox("PLEASE ENTER AMOUNT !", MsgBoxStyle.Information, "ERROR") : TxtAmt.Focus() : Exit Sub
        Dim xVals As Object() = {TxtAcc1.Text.Trim, Math.Abs(TxtAmt.Value), DetAcID, DetAcType, DetAcTypeStr, 0, txtRemark1.Text.Trim}
        If AddFlag Then
            DgUForm.Rows.Add(xVals)
        Else
            For i As Integer = 0 To xVals.Length - 1
                If i <> 5 Then DgUForm.CurrentRow.Cells(i).Value = xVals(i)
            Next
        End If
        BtnUEntBack_Click(sender, e)
    End Sub

    Private Sub BtnUEntBack_Click(sender As Object, e As EventArgs) Handles BtnUEntBack.Click
        PnlUEnt.Visible = False : PnlUGrd.Enabled = True : DgUForm.Focus()
    End Sub

    Private Sub DgUForm_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgUForm.CellEnter
        If e.RowIndex >= 0 Then lblClosingBal.Text = ""
    End Sub

    ''' <summary>
    ''' The many side picked from a ticked list of accounts, each with its amount.
    ''' </summary>
    Private Sub btnSelectMultiRecord_Click(sender As Object, e As EventArgs) Handles btnSelectMultiRecord.Click
        Dim xDt As New DataTable
        Dim xAdp As New OleDbDataAdapter("SELECT PARTYNM,CLBAL,PARTYPTY,TYPE,SRNO FROM BALANCE ORDER BY PARTYNM", structY.Con)
        xAdp.Fill(xDt)
        DgMulti.Rows.Clear()
        For Each xRow As DataRow In xDt.Rows
            DgMulti.Rows.Add(False, xRow("PARTYNM"), xRow("CLBAL"), 0, xRow("PARTYPTY"), xRow("TYPE"), xRow("SRNO"))
        Next
        PnlMultiJV.Visible = True : PnlMultiJV.BringToFront() : PnlDet.Enabled = False
        DgMulti.Focus()
    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        For Each xRow As DataGridViewRow In DgMulti.Rows
            If CBool(xRow.Cells(DgMARK.Name).Value) And Val(xRow.Cells(DgaccAmt.Name).Value & "") <> 0 Then
                DgUForm.Rows.Add(xRow.Cells(DgPARTYNM.Name).Value, Math.Abs(Val(xRow.Cells(DgaccAmt.Name).Value & "")), xRow.Cells(DgaccSrno.Name).Value, xRow.Cells(DgPType.Name).Value, xRow.Cells(DgPARTYPTY.Name).Value, 0, "")
            End If
        Next
        PnlMultiJV.Visible = False : PnlDet.Enabled = True : DgUForm.Focus()
    End Sub

    Private Sub DgMulti_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgMulti.CellEnter
        If e.ColumnIndex = DgaccAmt.Index Then DgMulti.BeginEdit(True)
    End Sub

    Private Sub DgMulti_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgMulti.CellEndEdit
        If e.ColumnIndex = DgaccAmt.Index Then
            DgMulti.Rows(e.RowIndex).Cells(DgaccAmt.Index).Value = Math.Abs(Val(DgMulti.Rows(e.RowIndex).Cells(DgaccAmt.Index).Value & ""))
            DgMulti.Rows(e.RowIndex).Cells(DgMARK.Index).Value = Val(DgMulti.Rows(e.RowIndex).Cells(DgaccAmt.Index).Value & "") <> 0
        End If
    End Sub

    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        For Each xRow As DataGridViewRow In DgMulti.Rows
            If xRow.Visible Then xRow.Cells(DgMARK.Name).Value = ChkAll.Checked
        Next
    End Sub

    Private Sub chkViewSel_CheckedChanged(sender As Object, e As EventArgs) Handles chkViewSel.CheckedChanged
        DgMulti.CurrentCell = Nothing
        For Each xRow As DataGridViewRow In DgMulti.Rows
            xRow.Visible = Not chkViewSel.Checked OrElse CBool(xRow.Cells(DgMARK.Name).Value)
        Next
    End Sub

    Private Sub CboPType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPType.SelectedIndexChanged
        DgMulti.CurrentCell = Nothing
        For Each xRow As DataGridViewRow In DgMulti.Rows
            xRow.Visible = CboPType.SelectedIndex <= 0 OrElse xRow.Cells(DgPARTYPTY.Name).Value & "" = CboPType.Text
        Next
    End Sub

    ''' <summary>
    ''' The account of the next year's books (a JOUR copied to it by btnDirectCP2NY) that stands
    ''' for xAccId of this year: its BALANCE row there is added from this year's when missing.
    ''' </summary>
    Private Function InsertParty(ByVal xAccId As Integer, ByVal xNYCon As OleDbConnection) As Integer
        If Val(GetValueP(xNYCon, "SELECT COUNT(*) FROM BALANCE WHERE SRNO = ?", xAccId)) = 0 Then
            DBQuery(xNYCon, "INSERT INTO BALANCE (SRNO) VALUES (" & xAccId & ")", True, True, " SRNO=" & xAccId)
            Dim xCmd As New OleDbCommand("SELECT [TYPE],PARTYNM,PARTYPTY,PAREA,PCITY,DBNAME,CRNAME,DBID,CRID,GSTNO FROM BALANCE WHERE SRNO = ?", structY.Con)
            xCmd.Parameters.AddWithValue("?", xAccId)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            If xDr.Read Then
                DBQueryP(xNYCon, "UPDATE BALANCE SET [TYPE] = ?, PARTYNM = ?, PARTYPTY = ?, PAREA = ?, PCITY = ?, DBNAME = ?, CRNAME = ?, DBID = ?, CRID = ?, GSTNO = ? WHERE SRNO = ?",
                         xDr(0), xDr(1), xDr(2), xDr(3), xDr(4), xDr(5), xDr(6), xDr(7), xDr(8), xDr(9), xAccId)
            End If
            DisposeCmd(xCmd, xDr, Nothing)
        End If
        Return xAccId
    End Function

End Class
End Namespace
