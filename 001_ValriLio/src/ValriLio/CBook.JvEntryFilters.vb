' Event handlers and helpers for the cash-book form. UpdtJVEntry writes one journal row into
' JourM, updates a balance and adds a ledger entry. FillNPay loads the section combos from a
' separate password-protected Access database. The filter handlers each build one SQL fragment
' (PeriodStr, ExTypeStr, FBTypeStr, PartyTypeStr, QPartyStr) and call FillGrid, but only while
' IsFillGrid is True, so they do nothing until that flag is set. The verify toggle hides every
' grid row except those whose CBOOK record has missing balance accounts or missing postings; the
' remaining handlers open the Party and LedgerBook forms or upload files.
Imports System.Data.OleDb
Imports System.IO

Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' xDbCr decides which box is the debit side: with CREDIT, xTxtParty is debit and xTxtTAcc is
    ''' credit, and otherwise the roles swap. From each box, HelpValues(1) gives the party type and
    ''' the last two slots (counted from DbFieldNames.Length) give the account type and the account
    ''' id; with five field names, those are slots 3 and 4. Any exception shows the error text and
    ''' returns -1.
    ''' </summary>
    Private Function UpdtJVEntry(ByVal xTxtParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox, ByVal xTxtTAcc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox, ByVal xAmt As Double, ByVal JVBookID As Integer, ByVal xDbCr As Integer, ByVal xLastJVNo As Integer) As Integer
        Try
            ' A blank target account or an amount of zero or less skips all writes, so xAmt = 0
            ' posts nothing.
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
                ' The row is inserted with only SRNO and JLINK, then filled by an UPDATE on the
                ' same SRNO. LINK and JVNO both get the new id, while DJVNO gets xLastJVNo. Single
                ' quotes in text are doubled so the SQL literals stay closed.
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
                ' Only one account's balance is posted. On CREDIT the credit account gets a credit
                ' addition; otherwise the debit account gets a debit addition.
                If xDbCr = CREDIT Then PostEntToBal(CrAcc, CREDIT, ADDITION, xAmt) Else PostEntToBal(DbAcc, DEBIT, ADDITION, xAmt)
                ' Ten slots are addressed by the L* index constants. LADATE is left empty, the
                ' reference number is xLastJVNo and the link is JVBookID, and the entry is posted
                ' as type L_JOUR.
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

    ''' <summary>
    ''' Fills CboSect with the distinct, sorted section names of TTYPE 0 and CboSSect with those of
    ''' TTYPE 1. Errors are swallowed, so both combos may stay empty. The Finally block closes the
    ''' connection if it is still assigned.
    ''' </summary>
    Sub FillNPay()
        Dim mDta1 As MyDatabase
        mDta1 = New MyDatabase
        Try
            mDta1.Con = New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & eSUPPORTPATH & "\TSECTION.mdb;Jet OLEDB:Database Password=" & MstrPswd & ";")
            mDta1.Con.Open()
            FillList(mDta1.Con, "SELECT DISTINCT SECNAME FROM NPAY WHERE TTYPE=0 ORDER BY SECNAME", Me.CboSect, False)
            FillList(mDta1.Con, "SELECT DISTINCT SECNAME FROM NPAY WHERE TTYPE=1 ORDER BY SECNAME", Me.CboSSect, False)
            mDta1.DisposeConnection(mDta1)
        Catch
        Finally
            If Not IsNothing(mDta1.Con) Then mDta1.Con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' CboSSect is usable only while chkIsTDS is checked; unchecking also clears its selection so
    ''' no stale section remains chosen.
    ''' </summary>
    Private Sub chkIsTDS_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsTDS.CheckedChanged
        If chkIsTDS.Checked = True Then
            CboSSect.Enabled = True
        Else
            CboSSect.SelectedIndex = -1
            CboSSect.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' BtnQry is off while the cursor is in the DgRCFLAG column.
    ''' </summary>
    Private Sub DGrdLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        If e.ColumnIndex = DGrdLst.Columns("DgRCFLAG").Index Then
            BtnQry.Enabled = False
        Else
            BtnQry.Enabled = True
        End If

        ' BtnMod is turned off when any GEXPENDITURE row has a CLINK equal to this row's SRNO. It
        ' is also off when the lookup throws, for example when there is no current row.
        Try
            BtnMod.Enabled = True
            If Val(GetValue(structY.Con, "SELECT COUNT(*) FROM GEXPENDITURE WHERE CLINK = " & DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value, False)) > 0 Then
                BtnMod.Enabled = False
            End If
        Catch
            BtnMod.Enabled = False
        End Try
        ' The update-status label is refreshed only when IsGARROLINFlag or IsVelvetiaCall is set.
        If IsGARROLINFlag = True Or IsVelvetiaCall = True Then
            lblUpdateGrid.Text = getUpdtStatus()
        End If
    End Sub
    Private Sub InvoiceDate_TextChanged(sender As Object, e As EventArgs) Handles InvoiceDate.TextChanged, InvoiceDate.LostFocus
        ' InvoiceDate sets the rate only when it holds a full 10-character date with no '_' mask
        ' placeholder left; otherwise the rate for 01/04 of CurrYear applies.
        If InvoiceDate.Text.Trim.Length = 10 And InvoiceDate.Text.IndexOf("_") = -1 Then
            SetServRate(InvoiceDate.Text)
        Else
            SetServRate("01/04/" & CurrYear)
        End If

        ' Runs on every edit and on focus loss, always after SetServRate has been called for this
        ' event.
        CalBillValue()
    End Sub
    ''' <summary>
    ''' Opens Party with CloseMe False and InvFlag True, without passing a party id.
    ''' </summary>
    Private Sub BtnAddParty_Click(sender As Object, e As EventArgs) Handles BtnAddParty.Click
        Party.CloseMe = False
        Party.InvFlag = True
        Party.Show()
    End Sub

    ''' <summary>
    ''' Editing needs a party in TxtParty. The current PartyID and PType are handed to Party before
    ''' it is shown.
    ''' </summary>
    Private Sub btnEditParty_Click(sender As Object, e As EventArgs) Handles btnEditParty.Click
        If TxtParty.Text.Trim <> "" Then
            Party.CloseMe = False
            Party.InvFlag = True
            Party.PartyID = PartyID
            Party.PartyTypeID = PType
            Party.Show()
        Else
            MsgBox("Please select party from help for Editing !", MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Hides the bill-remark panel and sends it behind the other controls; btnBillRemark_Click does
    ''' the reverse.
    ''' </summary>
    Private Sub btnrmarkback_Click(sender As Object, e As EventArgs) Handles btnrmarkback.Click
        pnlBRemark.SendToBack()
        pnlBRemark.Visible = False
    End Sub
    Private Sub btnBillRemark_Click(sender As Object, e As EventArgs) Handles btnBillRemark.Click
        pnlBRemark.Visible = True
        pnlBRemark.BringToFront()
    End Sub
    ''' <summary>
    ''' Filters by the typed party only when grid filling is on and "selected party" is chosen.
    ''' Empty text keeps the previous QPartyStr.
    ''' </summary>
    Private Sub TxtAParty_TextChanged(sender As Object, e As EventArgs) Handles TxtAParty.TextChanged
        If IsFillGrid = True And RdASelParty.Checked = True Then
            If TxtAParty.Text <> "" Then
                QPartyStr = " PARTYNM = '" & TxtAParty.Text.Replace("'", "''") & "'"
                FillGrid()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Choosing all parties disables party entry, clears the text and the party filter, then
    ''' refills the grid.
    ''' </summary>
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
    ''' <summary>
    ''' Item 0 means no month filter. Any other index is turned into a CMONTH value by RetMonth.
    ''' Exceptions are swallowed, leaving the grid as it was.
    ''' </summary>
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
        ' The BTYPE combo and its label show only when an EX type other than item 0 is chosen.
        CboBTYPE.Visible = IIf(CboEXType.SelectedIndex > 0, True, False)
        lblInterIntra.Visible = IIf(CboEXType.SelectedIndex > 0, True, False)
    End Sub
    ''' <summary>
    ''' Item 0 means no filter, so the stored code is the index minus one: index 2 gives " EXType =
    ''' 1".
    ''' </summary>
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
    ''' <summary>
    ''' Uses the same offset rule as the EX type filter: index 1 gives " BType = 0".
    ''' </summary>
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
    ''' <summary>
    ''' Filters on the displayed combo text rather than an index, with quotes doubled for SQL.
    ''' </summary>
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
    ''' <summary>
    ''' The caption records the current mode. With "Show All", clicking makes every row visible
    ''' again with a progress bar. Otherwise each row is checked, and a row counts as flagged (x)
    ''' when its CBOOK BANK or PARTY has no BALANCE row. It is also flagged when there is no
    ''' GEXPENDITURE link and no cash-ledger entry for this link whose DbAcc is the bank or the
    ''' party.
    ''' </summary>
    Private Sub btnVerify_Click(sender As Object, e As EventArgs) Handles btnVerify.Click
        Dim x As Boolean = False
        If btnVerify.Text = "Show All" Then
            btnVerify.Text = "Verify"
            Dim ctr As Integer = 0
            For ctr = 0 To DGrdLst.RowCount - 1
                DGrdLst.Rows(ctr).Visible = True
                PrgBar.ShowProgress()
            Next
            PrgBar.Close()
        Else
            btnVerify.Text = "Show All"
            For ctr As Integer = 0 To DGrdLst.RowCount - 1
                Try
                    x = False
                    ' CBookID is shared form state and is overwritten for each row; after the loop
                    ' it holds the last row's SRNO.
                    CBookID = DGrdLst.Item(DgSRNO.Name, ctr).Value
                    structY.Cmd = New OleDbCommand("SELECT * FROM [CBOOK] WHERE SRNO = " & CBookID, structY.Con)
                    structY.Dr = structY.Cmd.ExecuteReader
                    structY.Dr.Read()
                    If structY.Dr.HasRows = True Then
                        If GetValue(structY.Con, "SELECT SRNO FROM [BALANCE] WHERE SRNO = " & structY.Dr("BANK"), True) = 0 Or GetValue(structY.Con, "SELECT SRNO FROM [BALANCE] WHERE SRNO = " & structY.Dr("PARTY"), True) = 0 Then
                            x = True
                        Else
                            If GetValue(structY.Con, "SELECT SRNO FROM [GEXPENDITURE] WHERE CLINK=" & CBookID, True) = 0 Then
                                If GetValue(structY.Con, "SELECT SRNO FROM [LEDGER] WHERE EntType=" & L_CASH & " AND Link=" & CBookID & " AND (DbAcc = " & structY.Dr("BANK") & " OR DbAcc = " & structY.Dr("PARTY") & ")", True) = 0 Then
                                    x = True
                                End If
                            End If
                        End If
                        ' A flagged row gets a red CHQNO cell, and an unflagged row gets a white
                        ' one.
                        If x Then
                            DGrdLst.Item(DgCHQNO.Name, ctr).Style.BackColor = Color.Red
                        Else
                            DGrdLst.Item(DgCHQNO.Name, ctr).Style.BackColor = Color.White
                        End If
                    End If
                    ' Only flagged rows stay visible. A row without a CBOOK record keeps x False
                    ' and is hidden. When a row throws, its visibility is left as it was.
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    DGrdLst.Rows(ctr).Visible = x
                Catch
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                End Try
            Next
        End If
    End Sub
    ''' <summary>
    ''' Works only under IsGARROLINFlag or IsVelvetiaCall. The file is uploaded for the number typed
    ''' in txtASrno, after a Yes confirmation.
    ''' </summary>
    Private Sub btnUL_Click(sender As Object, e As EventArgs) Handles btnUL.Click
        If IsGARROLINFlag = True Or IsVelvetiaCall = True Then
            Dim lblNameText As String = xlblName.Text.Trim
            Dim xSrno As String = txtASrno.Text.Trim
            If xSrno <> "" Then
                If MsgBox("Would you like to upload file of '" & lblNameText & "' with number '" & xSrno & "' ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then UploadActFile(xSrno, 2019)
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as btnUL_Click, but it takes the number and name from the ASrNo and PName fields
    ''' instead of the text boxes.
    ''' </summary>
    Private Sub btnUL1_Click(sender As Object, e As EventArgs) Handles btnUL1.Click
        If IsGARROLINFlag = True Or IsVelvetiaCall = True Then
            If ASrNo <> "" Then
                If MsgBox("Would you like to upload file of '" & PName & "' with number '" & ASrNo & "' ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then UploadActFile(ASrNo, 2019)
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' LedgerBook is shown first and its selection fields are set afterwards. BtnProceed_Click is
    ''' then called directly, so the ledger for the current party runs without another click.
    ''' </summary>
    Private Sub btnULED_Click(sender As Object, e As EventArgs) Handles btnULED.Click
        LedgerBook.OptionFlag = LedgerBook.TLEDGERBOOK
        LedgerBook.Show()
        LedgerBook.TxtSelAcc.Text = TxtParty.Text
        LedgerBook.SelAcId = PartyID
        LedgerBook.SelAcTypeID = PType
        LedgerBook.LblTitle.Text = TxtParty.Text.ToString.Trim
        LedgerBook.BtnProceed_Click(sender, e)
    End Sub
End Class
End Namespace
