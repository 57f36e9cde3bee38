' Stages bank statement rows in the XLSIMP table, shows them in the DgXlsBank grid, and posts the
' marked ones into BBOOK. The import buttons load a file into XLSIMP and then call FillGrid, which
' runs the form's cmdstr query and fills the grid. Button1 opens the entry panel so the user can
' set a row's party and remark; btnSave writes them back and closes the panel through
' Button2_Click. btnTransfer creates a BBOOK record for each valid marked row, posts balances and
' a ledger voucher, and reloads the grid. A staging row and a BBOOK record are linked by
' transaction id, row number and bank, and every "already transferred" check relies on that link.
Imports System.Data.OleDb
Imports System.Data.Odbc
Namespace ValriLio
Partial Public Class ImpExcel
    Inherits Form

    ''' <summary>
    ''' Loads the grid from cmdstr. It first runs a separate count query to size the progress bar.
    ''' When PendFlag is True, it shows only rows with no matching BBOOK record.
    ''' </summary>
    Public Sub FillGrid(Optional PendFlag As Boolean = False)
        Dim CmdTemp As OleDbCommand = Nothing
        Dim CmdReader As OleDbDataReader = Nothing
        Try
            Dim bs As New BindingSource
            Dim xRowNo, xTotCNT As Integer
            Dim xPending As Boolean
            xTotCNT = 0
            ' Rewrites the column name in the shared cmdstr field itself, so the change stays in
            ' place for later calls.
            cmdstr = cmdstr.Replace("DBDATE", "BDATE")
            ' Builds the count query from cmdstr. For "SELECT * FROM T WHERE X ORDER BY SRNO", the
            ' text before ORDER is "SELECT * FROM T WHERE X", and every "*" becomes "count(*)".
            ' This branch expects cmdstr to contain ORDER.
            If cmdstr.IndexOf("*") > 0 Then
                xTotCNT = Tool.GetValue(structY.Con, cmdstr.Substring(0, cmdstr.IndexOf("ORDER") - 1).Replace("*", "count(*)"), True)
            Else
                If cmdstr.IndexOf("ORDER") > 0 Then
                    ' Keeps the first six characters, adds COUNT(*), and takes the FROM clause up
                    ' to the space before ORDER. In "SELECT A,B FROM T ORDER BY A", FROM is at 11
                    ' and ORDER at 18, so 6 characters are taken, giving "FROM T".
                    xTotCNT = Tool.GetValue(structY.Con, cmdstr.Substring(0, 6) & " COUNT(*) " & cmdstr.Substring(cmdstr.IndexOf("FROM"), cmdstr.IndexOf("ORDER") - cmdstr.IndexOf("FROM") - 1), True)
                Else
                    xTotCNT = Tool.GetValue(structY.Con, cmdstr.Substring(0, 6) & " COUNT(*) " & cmdstr.Substring(cmdstr.IndexOf("FROM")), True)
                End If

            End If

            CmdTemp = New OleDbCommand(cmdstr, structY.Con)
            CmdReader = CmdTemp.ExecuteReader
            DgXlsBank.Rows.Clear()

            ProgressBar1.Visible = True
            ' If the count is 0, setting Value to 1 goes above Maximum and throws. The empty Catch
            ' swallows that, so loading carries on.
            Try
                ProgressBar1.Maximum = xTotCNT
                ProgressBar1.Value = 1
                ProgressBar1.Step = 1

                ProgressBar1.Visible = True
                ProgressBar1.BringToFront()
            Catch
            End Try


            xPending = False
            ' xRowNo starts at 0 and counts only the rows actually added. Reader rows that are
            ' filtered out leave no gap in the grid indexes.
            While CmdReader.Read()
                If PendFlag = True Then
                    ' A lookup result of 0 means no BBOOK record has this transaction id, row
                    ' number and bank, so the row is still pending.
                    If Val(Tool.GetValue(structY.Con, "SELECT SRNO FROM BBOOK WHERE TRANSID = '" & QuoteSql(CmdReader.Item("TRANSID").ToString) & "' AND ROWNO = " & Val(CmdReader.Item("ROWNO").ToString) & " AND BANK =" & Val(CmdReader.Item("BANKID").ToString), True)) = 0 Then
                        xPending = True
                    Else
                        xPending = False
                    End If
                Else
                    xPending = True
                End If
                If xPending Then
                    DgXlsBank.Rows.Add(1)
                    Try
                        DgXlsBank.Rows.Item(xRowNo).Cells(DgSRNO.Name).Value = CmdReader.Item("SRNO").ToString
                        DgXlsBank.Rows.Item(xRowNo).Cells(DgTransId.Name).Value = CmdReader.Item("TRANSID").ToString
                        DgXlsBank.Rows.Item(xRowNo).Cells(DgBDate.Name).Value = CmdReader.Item("BDATE").ToString
                        DgXlsBank.Rows.Item(xRowNo).Cells(DgChqNo.Name).Value = CmdReader.Item("CHQNO").ToString
                        DgXlsBank.Rows.Item(xRowNo).Cells(DgDesc.Name).Value = CmdReader.Item("DESC").ToString
                        DgXlsBank.Rows.Item(xRowNo).Cells(DgCrDb.Name).Value = CmdReader.Item("CRDB").ToString
                        DgXlsBank.Rows.Item(xRowNo).Cells(DgAmount.Name).Value = CmdReader.Item("AMOUNT").ToString
                        DgXlsBank.Rows.Item(xRowNo).Cells(DgBalance.Name).Value = CmdReader.Item("BALANCE").ToString
                        DgXlsBank.Rows.Item(xRowNo).Cells(DgNAME.Name).Value = CmdReader.Item("NAME").ToString
                        DgXlsBank.Rows.Item(xRowNo).Cells(DgPartyId.Name).Value = CmdReader.Item("PARTYID").ToString
                        ' These columns may be missing from the query. The first failure skips the
                        ' rest of this block, but the cells already filled are kept.
                        Try
                            DgXlsBank.Rows.Item(xRowNo).Cells(DgRemark.Name).Value = CmdReader.Item("REMARK").ToString
                            DgXlsBank.Rows.Item(xRowNo).Cells(DgBankId.Name).Value = CmdReader.Item("BANKID").ToString
                            DgXlsBank.Rows.Item(xRowNo).Cells(DgRowNo.Name).Value = CmdReader.Item("ROWNO").ToString
                            ' Reorders an eight-character date text into day/month/year form. For
                            ' example, "12345678" becomes "78/56/1234".
                            DgXlsBank.Rows.Item(xRowNo).Cells(DDgBDate.Name).Value = Mid(CmdReader.Item("BDATE").ToString, 7, 2) & "/" & Mid(CmdReader.Item("BDATE").ToString, 5, 2) & "/" & Mid(CmdReader.Item("BDATE").ToString, 1, 4)
                            DgXlsBank.Rows.Item(xRowNo).Cells(DgPType.Name).Value = CmdReader.Item("TYPE").ToString
                            DgXlsBank.Rows.Item(xRowNo).Cells(DgSrNumber.Name).Value = CmdReader.Item("SRNUMBER").ToString
                            DgXlsBank.Rows.Item(xRowNo).Cells(DgHideFlag.Name).Value = CmdReader.Item("HIDEFLAG").ToString
                        Catch
                        End Try

                        '----- Show Already Transfered 
                        If Tool.IsGARROLINAccountant = False Then

                            Try
                                ' Tints the row Azure when a matching BBOOK record exists. This
                                ' runs only when the Tool accountant check returns False.
                                If Val(Tool.GetValue(structY.Con, "SELECT SRNO FROM BBOOK WHERE TRANSID = '" & QuoteSql(CmdReader.Item("TRANSID").ToString) & "' AND ROWNO = " & Val(CmdReader.Item("ROWNO").ToString) & " AND BANK =" & Val(CmdReader.Item("BANKID").ToString), True)) > 0 Then
                                    DgXlsBank.Rows.Item(xRowNo).DefaultCellStyle.BackColor = Color.Azure
                                End If
                            Catch
                            End Try
                        End If
                        ' For rows with hide flag 1, the foreground is chosen from the Azure tint
                        ' before the background is overwritten with LemonChiffon. Reversing these
                        ' steps would lose the "already transferred" distinction: dark green means
                        ' transferred, red means not.
                        If Val(DgXlsBank.Rows.Item(xRowNo).Cells(DgHideFlag.Name).Value) = 1 Then
                            If DgXlsBank.Rows.Item(xRowNo).DefaultCellStyle.BackColor = Color.Azure Then
                                DgXlsBank.Rows.Item(xRowNo).DefaultCellStyle.ForeColor = Color.DarkGreen
                            Else
                                DgXlsBank.Rows.Item(xRowNo).DefaultCellStyle.ForeColor = Color.Red
                            End If
                            DgXlsBank.Rows.Item(xRowNo).DefaultCellStyle.BackColor = Color.LemonChiffon
                        End If
                    Catch : End Try
                    ' Sits outside the cell Try, so a failed fill still moves to the next grid row
                    ' that Rows.Add created.
                    xRowNo = xRowNo + 1
                End If
                Try
                    ' Counts every reader row, including filtered ones. The Try absorbs any step
                    ' past Maximum.
                    ProgressBar1.Value += 1
                Catch : End Try

            End While

            ' Shows the count query's total, not the number of rows displayed when PendFlag
            ' filters.
            TotCNT.Text = xTotCNT
            CmdReader.Close()
            CmdTemp.Dispose()
            ProgressBar1.Visible = False
            DisableCtrl()
        Catch ex As Exception
            DisposeCmd(CmdTemp, CmdReader, Nothing)
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Posts each marked grid row to BBOOK with its balance and ledger entries. Rows that fail
    ''' validation are collected into one skip message instead of being posted.
    ''' </summary>
    Private Sub btnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransfer.Click
        Dim xSrNo, xRowNo As Integer
        Dim xTransId As String = ""
        Dim transid As Boolean = False
        Dim xRowNumber As Boolean = False
        Dim xRecordExist As Boolean = False
        Dim FromOk As Boolean = True
        Dim xErrStr As String = ""
        Dim xSkipStr As String = ""
        Dim xTrnsType As Integer
        Dim xFields(15) As Object
        Dim xTRecCNT As Integer = 0
        If DgXlsBank.RowCount > 0 Then DgXlsBank.Rows(0).Cells(DgNAME.Name).Selected = True
        For xRowNo = 0 To DgXlsBank.RowCount - 1
            ' Acts only on rows whose mark check box is set.
            If DgXlsBank.Rows(xRowNo).Cells(DgMARK.Name).Value Then
                ' Rows with a blank name or blank transaction id are passed over silently and do
                ' not appear in the skip message.
                If Not DgXlsBank.Rows(xRowNo).Cells(DgNAME.Name).Value.ToString.Trim = "" And Not DgXlsBank.Rows(xRowNo).Cells(DgTransId.Name).Value.ToString.Trim = "" Then
                    ' Checks for duplicates using the form's BankID, not the row's BANKID cell.
                    transid = GetValue(structY.Con, "SELECT SRNO FROM BBOOK WHERE BANK = " & BankID & " AND TRANSID = '" & QuoteSql(DgXlsBank.Rows(xRowNo).Cells(DgTransId.Name).Value.ToString.Trim) & "' AND ROWNO =" & Val(DgXlsBank.Rows(xRowNo).Cells(DgRowNo.Name).Value.ToString.Trim), True) > 0
                    FromOk = True
                    xErrStr = ""

                    If transid Then xErrStr = xErrStr & "TRANSACTION ID '" & DgXlsBank.Rows(xRowNo).Cells(DgNAME.Name).Value.ToString.Trim & "' is already available !" & vbNewLine

                    If Not IsNumeric(DgXlsBank.Rows(xRowNo).Cells(DgAmount.Name).Value) Then xErrStr = xErrStr & "AMOUNT of TRANSACTION ID '" & DgXlsBank.Rows(xRowNo).Cells(DgTransId.Name).Value.ToString.Trim & "' is not valid !" & vbNewLine

                    ' Any error text blocks the row, and the text is added to the message shown
                    ' after the loop.
                    If Not xErrStr = "" Then FromOk = False
                    xSkipStr = xSkipStr & xErrStr

                    If FromOk Then
                        xTRecCNT = xTRecCNT + 1
                        ' Copies the row's cells into slots 1 to 14; slots 0 and 15 are left
                        ' unset.
                        xFields(1) = DgXlsBank.Rows(xRowNo).Cells(DgRowNo.Name).Value
                        xFields(2) = DgXlsBank.Rows(xRowNo).Cells(DgTransId.Name).Value.ToString
                        xFields(3) = DgXlsBank.Rows(xRowNo).Cells(DgBDate.Name).Value.ToString
                        xFields(4) = DgXlsBank.Rows(xRowNo).Cells(DgChqNo.Name).Value.ToString
                        xFields(5) = DgXlsBank.Rows(xRowNo).Cells(DgDesc.Name).Value.ToString
                        xFields(6) = DgXlsBank.Rows(xRowNo).Cells(DgCrDb.Name).Value.ToString
                        xFields(7) = DgXlsBank.Rows(xRowNo).Cells(DgAmount.Name).Value
                        xFields(8) = DgXlsBank.Rows(xRowNo).Cells(DgBalance.Name).Value
                        xFields(9) = DgXlsBank.Rows(xRowNo).Cells(DgPartyId.Name).Value
                        xFields(10) = DgXlsBank.Rows(xRowNo).Cells(DgNAME.Name).Value
                        xFields(11) = DgXlsBank.Rows(xRowNo).Cells(DgPType.Name).Value
                        xFields(12) = DgXlsBank.Rows(xRowNo).Cells(DgRemark.Name).Value
                        xFields(13) = DgXlsBank.Rows(xRowNo).Cells(DgSRNO.Name).Value
                        xFields(14) = DgXlsBank.Rows(xRowNo).Cells(DgSrNumber.Name).Value
                        Try
                            ' Any CrDb text starting with "CR" in any case becomes a receipt;
                            ' everything else is a payment. Text shorter than two characters makes
                            ' Substring throw, and the fallback then needs an exact "CR" match, so
                            ' "" or "C" becomes a payment.
                            xTrnsType = IIf(DgXlsBank.Rows(xRowNo).Cells(DgCrDb.Name).Value.ToString.ToUpper.Substring(0, 2) = "CR", BPAYSLIP_CRECEIVED, BCHEQUE_CPAID)
                        Catch
                            xTrnsType = IIf(DgXlsBank.Rows(xRowNo).Cells(DgCrDb.Name).Value.ToString = "CR", BPAYSLIP_CRECEIVED, BCHEQUE_CPAID)
                        End Try
                        ' Inserts a minimal record under a new SRNO, then fills its remaining
                        ' columns by SRNO in the statements that follow.
                        xSrNo = GetNextId(structY.Con, "BBook", -1)
                        DBQuery(structY.Con, "INSERT INTO BBook (SRNO,BANK,FLG) VALUES (" & xSrNo & "," & BankID & "," & xTrnsType & ")", True, True, "")
                        Dim [date] As String = xFields(3)
                        ' PAMOUNT keeps the entered amount, while AMOUNT carries the sign. A
                        ' payment of 500 stores PAMOUNT 500 and AMOUNT -500.
                        DBQuery(structY.Con, "UPDATE BBook SET [DATE] = '" & QuoteSql(xFields(3)) & "',[ADATE] = '" & QuoteSql(xFields(3)) & "'," &
                    "[CHQNO] = '" & QuoteSql(xFields(4)) & "',[PARTY] = " & Val(xFields(9) & "") & ",[TYPE] = " & 2 & " ," &
                    "[PARTYNM] = '" & QuoteSql(xFields(10)) & "',[PARTYPTY] = '" & QuoteSql(xFields(11)) & "'," &
                    "[PAMOUNT] = " & CDbl(xFields(7)) & ",[AMOUNT] = " & IIf(xTrnsType = BCHEQUE_CPAID, -1, 1) * CDbl(xFields(7)) & ",[SLIPNO] = 'IMPORT'," &
                    "[OBANK] = '" & QuoteSql(xFields(5)) & "',[OCITY] = ''," &
                    "[REMARK] = '" & QuoteSql(xFields(12)) & "', [CHQTYPEstr] = '', [CHQTYPE] = 0" &
                    " WHERE [SRNO] = " & xSrNo, True, True, "")
                        ' Writing TRANSID and ROWNO is what makes the duplicate check and FillGrid
                        ' treat this row as already transferred.
                        DBQuery(structY.Con, "UPDATE BBook SET [TRANSID] = '" & QuoteSql(xFields(2)) & "',[ROWNO] = " & Val(xFields(1) & "") & " WHERE [SRNO] = " & xSrNo, True, True, "")

                        ' A receipt credits the party and debits the bank; a payment does the
                        ' reverse. Both entries use the grid's amount.
                        If xTrnsType = BPAYSLIP_CRECEIVED Then
                            PostEntToBal(DgXlsBank.Rows(xRowNo).Cells(DgPartyId.Name).Value, CREDIT, ADDITION, DgXlsBank.Rows(xRowNo).Cells(DgAmount.Name).Value)
                            PostEntToBal(BankID, DEBIT, ADDITION, DgXlsBank.Rows(xRowNo).Cells(DgAmount.Name).Value)
                        ElseIf xTrnsType = BCHEQUE_CPAID Then
                            PostEntToBal(DgXlsBank.Rows(xRowNo).Cells(DgPartyId.Name).Value, DEBIT, ADDITION, DgXlsBank.Rows(xRowNo).Cells(DgAmount.Name).Value)
                            PostEntToBal(BankID, CREDIT, ADDITION, DgXlsBank.Rows(xRowNo).Cells(DgAmount.Name).Value)
                        End If

                        ' Builds a ten-slot voucher indexed by the L constants. LLINK ties the
                        ' voucher to the new BBOOK SRNO. The debit and credit accounts swap with
                        ' the transaction type, matching the balance postings above.
                        Dim CashVch As Object = Nothing
                        CashVch = New Object(9) {}

                        If xTrnsType = BPAYSLIP_CRECEIVED Then
                            CashVch(LDATE) = xFields(3) : CashVch(LADATE) = xFields(3) : CashVch(LDBACC) = BankID : CashVch(LAMNT) = xFields(7) : CashVch(LREFNO) = xFields(2) : CashVch(LCRACC) = xFields(9) : CashVch(LREMARK) = xFields(12) : CashVch(LLINK) = xSrNo
                            PostToLedg(CashVch, False, L_BANK)
                        ElseIf xTrnsType = BCHEQUE_CPAID Then

                            CashVch(LDATE) = xFields(3) : CashVch(LADATE) = xFields(3) : CashVch(LDBACC) = xFields(9) : CashVch(LAMNT) = xFields(7) : CashVch(LREFNO) = xFields(2) : CashVch(LCRACC) = BankID : CashVch(LREMARK) = xFields(12) : CashVch(LLINK) = xSrNo
                            PostToLedg(CashVch, False, L_BANK)

                        End If

                    End If
                End If
            End If
        Next
        UpdtDBNullField(structY.Con, "BBOOK", "")
        ' The grid reloads only if something was posted. The success message below shows even when
        ' nothing was, unless marked rows were skipped; skipped rows are listed separately.
        If xTRecCNT > 0 Then FillGrid()
        If xTRecCNT > 0 OrElse xSkipStr = "" Then MsgBox("Bank Records are imported successfully ...", MsgBoxStyle.Information)
        If Not xSkipStr = "" Then MsgBox(xSkipStr, MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Deletes each marked row from XLSIMP by SRNO, then reloads the grid so the deleted rows
    ''' disappear. A blank SRNO becomes 0 through Val.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        For i = 0 To DgXlsBank.RowCount - 1
            If DgXlsBank.Item("Dgmark", i).Value Then DBQuery(structY.Con, "DELETE * FROM XLSIMP WHERE SRNO=" & Val(DgXlsBank.Item(DgSRNO.Name, i).Value & ""), False, True, "")
        Next
        FillGrid()
    End Sub

    ''' <summary>
    ''' Saves the party and remark for the current row only, using PartyId and PType as they stand
    ''' on the form; Button1_Click seeds these values. Nothing is saved when the party text is
    ''' blank.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        PName = CboParty.Text
        If Not PName.Trim = "" Then
            xSrNo = DgXlsBank.Item(DgSRNO.Name, DgXlsBank.CurrentRow.Index).Value
            DBQuery(structY.Con, "UPDATE XLSIMP SET [NAME] = '" & QuoteSql(PName) & "',[TYPE] = " & PType & ",[PARTYID] = " & PartyId & ", [REMARK] = '" & QuoteSql(TxtREMARK.Text) & "' WHERE [SRNO] = " & xSrNo, True, True, "")
            ' Mirrors the saved values into the grid, so no reload is needed.
            DgXlsBank.Item(DgNAME.Name, DgXlsBank.CurrentRow.Index).Value = PName
            DgXlsBank.Item(DgPartyId.Name, DgXlsBank.CurrentRow.Index).Value = PartyId
            DgXlsBank.Item(DgRemark.Name, DgXlsBank.CurrentRow.Index).Value = TxtREMARK.Text
            DgXlsBank.Item(DgPType.Name, DgXlsBank.CurrentRow.Index).Value = PType
            Button2_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Opens the entry panel for the current row. The remark is prefilled with the existing remark
    ''' plus the description on a new line, unless the remark already contains it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TxtREMARK.Text = DgXlsBank.Item(DgRemark.Name, DgXlsBank.CurrentRow.Index).Value.ToString.Trim
        If TxtREMARK.Text.IndexOf(DgXlsBank.Rows.Item(DgXlsBank.CurrentRow.Index).Cells(DgDesc.Name).Value.ToString.Trim) = -1 Then TxtREMARK.Text += vbNewLine & DgXlsBank.Rows.Item(DgXlsBank.CurrentRow.Index).Cells(DgDesc.Name).Value.ToString.Trim
        ' This applies only when both remark and description are blank. Otherwise an empty remark
        ' gets a leading line break before the description.
        If TxtREMARK.Text.Trim = "" Then TxtREMARK.Text = DgXlsBank.Rows(DgXlsBank.CurrentRow.Index).Cells(DgDesc.Name).Value
        ' A row with no name starts from the default party and T_OTHER, and the name is read
        ' through structM.Con rather than structY.Con.
        If DgXlsBank.Item(DgNAME.Name, DgXlsBank.CurrentRow.Index).Value.ToString.Trim = "" Then
            PartyId = DefPartyId
            PType = T_OTHER
            CboParty.Text = Tool.GetValue(structM.Con, "SELECT NAME FROM PARTY WHERE SRNO=" & DefPartyId, True)
        Else
            PartyId = DgXlsBank.Rows.Item(DgXlsBank.CurrentRow.Index).Cells(DgPartyId.Name).Value
            PType = DgXlsBank.Rows.Item(DgXlsBank.CurrentRow.Index).Cells(DgPType.Name).Value
            ' Shows the stored name only when a real party id is present.
            If PartyId > 0 Then
                CboParty.Text = DgXlsBank.Rows.Item(DgXlsBank.CurrentRow.Index).Cells(DgNAME.Name).Value
            End If
        End If

        ' Stays False while the panel is open; Button2_Click sets it back to True. The grid is
        ' disabled so the current row cannot change during editing.
        HlpOpenFlag = False
        pnlEntry.Visible = True : PnlButtons.Visible = False
        DgXlsBank.Enabled = False
        CboParty.Focus()
    End Sub

    ''' <summary>
    ''' Closes the entry and party panels and returns control to the grid.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        HlpOpenFlag = True
        pnlEntry.Visible = False : PnlParty.Visible = False : PnlButtons.Visible = True
        DgXlsBank.Enabled = True
        DgXlsBank.Focus()
    End Sub

    ''' <summary>
    ''' Sets the format flags before importing, since IMPORTExcelCsvFile runs after them. The grid
    ''' then reloads with every staged row.
    ''' </summary>
    Private Sub BtnImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImp.Click
        IsICICIFlag = True : IsIDBIFlag = False
        IMPORTExcelCsvFile()
        UpdtDBNullField(structY.Con, "XLSIMP", "")
        FillGrid()
    End Sub
    ''' <summary>
    ''' Same sequence as BtnImp_Click, with the two format flags reversed.
    ''' </summary>
    Private Sub btnIDBIImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIDBIImport.Click
        IsICICIFlag = False : IsIDBIFlag = True
        IMPORTExcelCsvFile()
        UpdtDBNullField(structY.Con, "XLSIMP", "")
        FillGrid()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Hides the import file panel and brings back the main buttons.
        PnlImpFile.SendToBack()
        PnlImpFile.Visible = False : PnlButtons.Visible = True
        PnlButtons.BringToFront()

    End Sub
    ''' <summary>
    ''' Shows the import file panel in place of the main buttons.
    ''' </summary>
    Private Sub btnImportCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSV.Click
        PnlButtons.SendToBack()
        PnlImpFile.Visible = True : PnlButtons.Visible = False
        PnlImpFile.BringToFront()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can go inside a quoted SQL literal. For example,
    ''' "O'Neil" becomes "O''Neil". Appending "" turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function QuoteSql(ByVal value As Object) As String
        Return CStr(value & "").Replace("'", "''")
    End Function
End Class
End Namespace
