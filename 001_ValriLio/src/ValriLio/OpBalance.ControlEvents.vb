' Handles the user events of the opening-balance grid form: editing one account's opening balance,
' filtering and totalling the grid, opening a ledger view, and copying PARTY fields into BALANCE.
' Pressing Enter on the grid or clicking Modify checks the LModOpBal permission, remembers the
' current cell, shows the entry panel and lets ShowRecord load the current row into it. Each
' filter control writes one condition fragment into a class field (cBalStr, cTypeStr, cDebStr,
' cCreStr) and then calls FillGrid, which rebuilds the grid from those fields. The three upload
' buttons flag BALANCE rows for the current and previous year and then reload with FillGrid(True).
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class OpBalance
    Inherits System.Windows.Forms.Form
#Region "Control Events"
    ''' <summary>
    ''' Without LModOpBal permission, the handler exits before ModifyFlag or the panels change. The
    ''' row and column are saved only when a current cell exists. The grid panel is disabled while
    ''' the entry panel is open, so the selected row cannot change under ShowRecord.
    ''' </summary>
    Private Sub btnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
        Try
            If Not LModOpBal Then
                MsgBox("You can not modify Opening Balance !", MsgBoxStyle.Information, "PERMISSION NOT GIVEN")
                DGrdLst.Focus() : Exit Sub
            End If
            ModifyFlag = True
            If Not IsNothing(DGrdLst.CurrentCell) Then
                rowid = DGrdLst.CurrentCell.RowIndex
                colid = DGrdLst.CurrentCell.ColumnIndex
            End If
            PnlEntry.BringToFront() : PnlEntry.Visible = True : PnlGrid.Enabled = False
            ShowRecord()
            TxtOPBAL.Focus()
        Catch myex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the entry panel from the grid's current row and two BALANCE lookups keyed by the row's
    ''' SRNO. The balance is shown unsigned, and its sign chooses the combo entry. For example, an
    ''' OPBAL of -250 shows 250 with CREDIT selected.
    ''' </summary>
    Private Sub ShowRecord()
        Try
            PartyID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            LblAccName.Text = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value
            TxtOPBAL.Text = Math.Abs(DGrdLst.CurrentRow.Cells(DgOPBAL.Name).Value)
            TxtREMARK.Text = DGrdLst.CurrentRow.Cells(DgREMARK.Name).Value
            ' Positive means DEBIT, anything else CREDIT. The minus one turns the constant into a
            ' zero-based combo index. A zero balance lands on CREDIT here and is settled by the
            ' block below.
            CboBType.SelectedIndex = IIf(Val(DGrdLst.CurrentRow.Cells(DgOPBAL.Name).Value) > 0.0, DEBIT, CREDIT) - 1
            ' A zero balance carries no sign, so the account TYPE stored in BALANCE decides
            ' instead: T_SUPPLIER selects index 1 and any other type selects index 0.
            If Val(DGrdLst.CurrentRow.Cells(DgOPBAL.Name).Value) = 0.0 Then
                Dim mstr As Integer = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO=" & PartyID, False)
                CboBType.SelectedIndex = IIf(mstr = T_SUPPLIER, 1, 0)
            End If
            ' The opening date comes from BALANCE, not from the grid, and is handed to DtDate as a
            ' string for display.
            Dim DtOb As String = GetValue(structY.Con, "SELECT OPDATE FROM BALANCE WHERE SRNO=" & PartyID, False)
            DtDate.SetDateInShowFormat(DtOb, False)
        Catch myex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, Err.Source)
        End Try
    End Sub

    Private Sub CboBType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBType.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub DGrdLst_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        Try
            If e.ColumnIndex = DGrdLst.Columns(DgCLDB.Name).Index Or e.ColumnIndex = DGrdLst.Columns(DgClCr.Name).Index Or e.ColumnIndex = DGrdLst.Columns(DgOpDb.Name).Index Or e.ColumnIndex = DGrdLst.Columns(DgOpDb.Name).Index Then
                BtnQry.Visible = False
            Else
                BtnQry.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter acts as the Modify button only on a non-empty grid, and only while BtnMod is enabled
    ''' and ClFlag is False. Marking the key handled keeps the grid from also processing Enter, so
    ''' the row being edited stays current.
    ''' </summary>
    Private Sub DGrdLst_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        If DGrdLst.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If BtnMod.Enabled And Not ClFlag Then
                    e.Handled = True : btnMod_Click(sender, e)
                End If
            End If
        End If
    End Sub
#End Region

#Region "Print Events"
    ''' <summary>
    ''' Both references must be set before Show, because PrintColSet works on whichever form and
    ''' grid it was last given.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        PrintColSet.EnblFrm = Me
        PrintColSet.DGrdCom = DGrdLst
        PrintColSet.Show()
    End Sub
#End Region

#Region "OP/CL Percent"
    ''' <summary>
    ''' Sums ten numeric columns over every grid row into DgTotRow, a class field. It then writes
    ''' eight of those totals, rounded to two places, to the total labels. For example, OPBAL values
    ''' 100.456 and -40 give 60.456, shown as 60.46.
    ''' </summary>
    Sub UpdtDGTotRow(Optional ByVal CalTotal As Boolean = True)
        Try
            Dim RwId As Integer = 0
            DgTotRow = Nothing
            For RwId = 0 To DGrdLst.RowCount - 1
                ' The accumulator row is cloned from row 0 on the first pass so that its cells
                ' match the grid's columns. Its summed cells are zeroed before any value is added.
                If IsNothing(DgTotRow) Then
                    DgTotRow = DGrdLst.Rows(0).Clone()
                    DgTotRow.Cells(DgOPBAL.Index).Value = 0.0
                    DgTotRow.Cells(DgCLBAL.Index).Value = 0.0
                    DgTotRow.Cells(DgDBBAL.Index).Value = 0.0
                    DgTotRow.Cells(DgCRBAL.Index).Value = 0.0
                    DgTotRow.Cells(DgOpCr.Index).Value = 0.0
                    DgTotRow.Cells(DgOpDb.Index).Value = 0.0
                    DgTotRow.Cells(DgCLDB.Index).Value = 0.0
                    DgTotRow.Cells(DgClCr.Index).Value = 0.0
                    DgTotRow.Cells(DgTMPDBBAL.Index).Value = 0.0
                    DgTotRow.Cells(DgTMPCRBAL.Index).Value = 0.0
                End If
                DgTotRow.Cells(DgOPBAL.Index).Value += DGrdLst.Rows(RwId).Cells(DgOPBAL.Name).Value
                DgTotRow.Cells(DgCLBAL.Index).Value += DGrdLst.Rows(RwId).Cells(DgCLBAL.Name).Value
                DgTotRow.Cells(DgDBBAL.Index).Value += DGrdLst.Rows(RwId).Cells(DgDBBAL.Name).Value
                DgTotRow.Cells(DgCRBAL.Index).Value += DGrdLst.Rows(RwId).Cells(DgCRBAL.Name).Value
                DgTotRow.Cells(DgOpCr.Index).Value += DGrdLst.Rows(RwId).Cells(DgOpCr.Name).Value
                DgTotRow.Cells(DgOpDb.Index).Value += DGrdLst.Rows(RwId).Cells(DgOpDb.Name).Value
                DgTotRow.Cells(DgCLDB.Index).Value += DGrdLst.Rows(RwId).Cells(DgCLDB.Name).Value
                DgTotRow.Cells(DgClCr.Index).Value += DGrdLst.Rows(RwId).Cells(DgClCr.Name).Value
                DgTotRow.Cells(DgTMPDBBAL.Index).Value += DGrdLst.Rows(RwId).Cells(DgTMPDBBAL.Name).Value
                DgTotRow.Cells(DgTMPCRBAL.Index).Value += DGrdLst.Rows(RwId).Cells(DgTMPCRBAL.Name).Value
            Next
            ' With no rows the loop never runs and DgTotRow stays Nothing, so every label is reset
            ' to 0 instead of rounding a missing row.
            If IsNothing(DgTotRow) Then
                LblTotOpDBBal.Text = "0" : LblTotOpCRBal.Text = "0" : LblTotClDBBal.Text = "0" : LblTotClCRBal.Text = "0"
                LblTotOpBal.Text = "0" : LblTotClBal.Text = "0" : LblTotDBBal.Text = "0" : LblTotCrBal.Text = "0"
                Exit Sub
            End If
            LblTotOpDBBal.Text = Math.Round(DgTotRow.Cells(DgOpDb.Index).Value, 2)
            LblTotOpCRBal.Text = Math.Round(DgTotRow.Cells(DgOpCr.Index).Value, 2)
            LblTotClDBBal.Text = Math.Round(DgTotRow.Cells(DgCLDB.Index).Value, 2)
            LblTotClCRBal.Text = Math.Round(DgTotRow.Cells(DgClCr.Index).Value, 2)
            LblTotOpBal.Text = Math.Round(DgTotRow.Cells(DgOPBAL.Index).Value, 2)
            LblTotClBal.Text = Math.Round(DgTotRow.Cells(DgCLBAL.Index).Value, 2)
            LblTotDBBal.Text = Math.Round(DgTotRow.Cells(DgDBBAL.Index).Value, 2)
            LblTotCrBal.Text = Math.Round(DgTotRow.Cells(DgCRBAL.Index).Value, 2)


        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' One handler for all four opening-balance radios. Debit keeps OPBAL &gt; 0, credit keeps
    ''' OPBAL &lt; 0, the combined option keeps any non-zero balance, and All adds no condition. A
    ''' radio switch raises CheckedChanged on both the old and the new button, so the grid can
    ''' rebuild twice per click. This handler and the closing-balance one write the same cBalStr, so
    ''' the last one to run wins.
    ''' </summary>
    Private Sub RdOpAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RdOpAll.CheckedChanged, RdOpDB.CheckedChanged, RdOpCr.CheckedChanged, rdDBCrOpBal.CheckedChanged
        If RdOpDB.Checked Then
            cBalStr = " OPBAL > 0"
        ElseIf RdOpCr.Checked Then
            cBalStr = " OPBAL < 0"
        ElseIf rdDBCrOpBal.Checked Then
            cBalStr = " OPBAL <> 0"
        Else
            cBalStr = ""
        End If
        RetQueryStr = ToolModule.RetQueryStr
        ' The grid is cleared first. It is refilled only when a base command or a stored query
        ' string exists, and otherwise stays empty.
        DGrdLst.DataSource = Nothing
        If cmdstr <> "" Or RetQueryStr <> "" Then
            FillGrid(False)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern on CLBAL, except that the saved query is taken from ToolModule.queryStr rather
    ''' than ToolModule.RetQueryStr.
    ''' </summary>
    Private Sub RdClAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RdClAll.CheckedChanged, RdClDb.CheckedChanged, RdClCr.CheckedChanged, rdDBCrClBal.CheckedChanged
        If RdClDb.Checked Then
            cBalStr = " CLBAL > 0"
        ElseIf RdClCr.Checked Then
            cBalStr = " CLBAL < 0"
        ElseIf rdDBCrClBal.Checked Then
            cBalStr = " CLBAL <> 0"
        Else
            cBalStr = ""
        End If
        RetQueryStr = ToolModule.queryStr
        DGrdLst.DataSource = Nothing
        If cmdstr <> "" Or RetQueryStr <> "" Then
            FillGrid(False)
        End If
    End Sub
    ''' <summary>
    ''' Index 0 means no type filter. Any other index is used directly as the TYPE value, so index 2
    ''' gives " TYPE = 2".
    ''' </summary>
    Private Sub CboPTypeS_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CboPTypeS.SelectedIndexChanged
        If CboPTypeS.SelectedIndex > 0 Then
            cTypeStr = " TYPE = " & CboPTypeS.SelectedIndex
        Else
            cTypeStr = ""
        End If
        FillGrid(False)
    End Sub
    ''' <summary>
    ''' The last element of the control's HelpValues array is used as the DBID value. Clearing the
    ''' text removes the condition, and the grid reloads either way.
    ''' </summary>
    Private Sub TxtSetDB_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSetDB.TextChanged
        If TxtSetDB.Text.Trim <> "" Then
            cDebStr = " DBID = " & TxtSetDB.HelpValues(TxtSetDB.HelpValues.Length - 1)
        Else
            cDebStr = ""
        End If
        FillGrid(False)
    End Sub
    ''' <summary>
    ''' Mirrors the DBID filter, building the CRID condition from TxtSetCr.
    ''' </summary>
    Private Sub TxtSetCr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSetCr.TextChanged
        If TxtSetCr.Text.Trim <> "" Then
            cCreStr = " CRID = " & TxtSetCr.HelpValues(TxtSetCr.HelpValues.Length - 1)
        Else
            cCreStr = ""
        End If
        FillGrid(False)
    End Sub
#End Region
    ''' <summary>
    ''' Opens the ledger view for the current row only when its SRNO is positive and CheckLedgerRec
    ''' returns True. The account type is read from PARTY through structC, while the balances come
    ''' through structY. BtnProceed_Click runs right after Show, so the ledger loads without a
    ''' second click.
    ''' </summary>
    Private Sub Label13_Click(sender As System.Object, e As System.EventArgs) Handles Label13.Click
        If Not IsNothing(DGrdLst.CurrentRow) Then
            Try
                If Val(DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value) > 0.0 Then
                    If CheckLedgerRec(DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value) Then
                        LedgerBook.OptionFlag = LedgerBook.TLEDGERBOOK
                        LedgerBook.TxtSelAcc.Text = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value
                        LedgerBook.SelAcId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                        LedgerBook.SelAcTypeID = GetValue(structC.Con, "SELECT TYPE FROM PARTY WHERE SRNO=" & DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value, True)
                        LedgerBook.LblTitle.Text = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value.ToString.Trim
                        LedgerBook.Show()
                        LedgerBook.BtnProceed_Click(sender, e)
                    Else
                        MsgBox("No record found !", MsgBoxStyle.Information)
                    End If
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Hides every row whose party name does not contain the search text, ignoring case. An empty
    ''' search shows all rows again. Nothing happens unless the grid has a current cell. Each row
    ''' has its own Try, so a row that cannot be hidden or has no name is skipped without stopping
    ''' the loop.
    ''' </summary>
    Private Sub BtnFilter_Click(sender As System.Object, e As System.EventArgs) Handles BtnFilter.Click
        If Not IsNothing(DGrdLst.CurrentCell) Then
            If Not TxtSearch.Text.Trim = "" Then
                For i = 0 To DGrdLst.RowCount - 1
                    Try
                        DGrdLst.Rows(i).Visible = IIf((DGrdLst.Rows(i).Cells(DgPARTYNM.Name).Value.ToString.ToUpper.IndexOf(TxtSearch.Text.ToUpper) > -1), True, False)
                    Catch
                    End Try
                Next
            Else
                For i = 0 To DGrdLst.RowCount - 1
                    Try
                        DGrdLst.Rows(i).Visible = True
                    Catch
                    End Try
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies D1 and D2 as numbers (Val turns non-numeric text into 0), and D4, D5, AREA, CITY and
    ''' PAGER as text, from each PARTY record into the BALANCE row with the same SRNO. Each record
    ''' runs four UPDATEs. Single quotes in text are doubled so they stay inside the SQL literals.
    ''' </summary>
    Private Sub btnRefreshEVSrno_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshEVSrno.Click
        ProgressBar1.Visible = True
        ProgressBar1.BringToFront()
        ' A failed count leaves the progress bar unset, but the update loop below still runs.
        Try
            Dim reccnt As Integer = GetValue(structC.Con, "SELECT  COUNT(*) FROM PARTY", True)
            ProgressBar1.Maximum = reccnt
            ProgressBar1.Value = 1
            ProgressBar1.Step = 1
            ProgressBar1.Visible = True
            ProgressBar1.BringToFront()
        Catch
        End Try
        Try
            structC.Cmd = New OleDbCommand("SELECT D1,D2,D4,D5,CITY,AREA,SRNO,PAGER FROM PARTY", structC.Con)
            structC.Dr = structC.Cmd.ExecuteReader
            While structC.Dr.Read
                DBQuery(structY.Con, "UPDATE Balance SET ESRNO = " & Val(structC.Dr("D1").ToString) & ", VSRNO  = " & Val(structC.Dr("D2").ToString) & ", PAREA = '" & structC.Dr("AREA").ToString.Trim.Replace("'", "''") & "' WHERE SRNO = " & structC.Dr("SRNO"), True, True, "")
                DBQuery(structY.Con, "UPDATE Balance SET ASRNO = '" & structC.Dr("D4").ToString.Trim.Replace("'", "''") & "', GSRNO  = '" & structC.Dr("D5").ToString.Trim.Replace("'", "''") & "' WHERE SRNO = " & structC.Dr("SRNO"), True, True, "")
                DBQuery(structY.Con, "UPDATE Balance SET PCITY = '" & structC.Dr("CITY").ToString.Trim.Replace("'", "''") & "' WHERE SRNO = " & structC.Dr("SRNO"), True, True, "")
                DBQuery(structY.Con, "UPDATE Balance SET MOBNO = '" & structC.Dr("PAGER").ToString.Trim.Replace("'", "''") & "' WHERE SRNO = " & structC.Dr("SRNO"), True, True, "")
                ' The bar starts at 1, so the last increment can pass Maximum. The empty Catch
                ' keeps that from ending the loop.
                Try
                    ProgressBar1.Value += 1
                Catch
                End Try
            End While
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        Finally
            ' The command and reader are disposed whether the loop finishes or fails. The bar is
            ' hidden afterwards in both cases.
            DisposeCmd(structC.Cmd, structC.Dr, Nothing)
        End Try
        ProgressBar1.SendToBack()
        ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' SetDownloadFlag runs twice, once for the folder of the current year into EUPDT and once for
    ''' the previous year's folder into EUPDTP, matching on ESRNO. The grid is then reloaded so the
    ''' new flags appear.
    ''' </summary>
    Private Sub btnETax_Click(sender As System.Object, e As System.EventArgs) Handles btnETax.Click
        Dim RemoteFilePath As String = "\\fileserver.example\bbbb\suggestions\MQUERY\E\UPLOAD" & CurrYear
        SetDownloadFlag(structY.Con, "Balance", "ESRNO", "EUPDT", RemoteFilePath)
        RemoteFilePath = "\\fileserver.example\bbbb\suggestions\MQUERY\E\UPLOAD" & CurrYear - 1
        SetDownloadFlag(structY.Con, "Balance", "ESRNO", "EUPDTP", RemoteFilePath)
        FillGrid(True)
    End Sub

    ''' <summary>
    ''' Same two-year pattern keyed on GSRNO, writing GUPDT for the current year and GUPDTP for the
    ''' previous one.
    ''' </summary>
    Private Sub btnGST_Click(sender As System.Object, e As System.EventArgs) Handles btnGST.Click
        Dim RemoteFilePath As String = "\\fileserver.example\bbbb\suggestions\temp\GUPLOAD\" & CurrYear
        SetDownloadFlag(structY.Con, "Balance", "GSRNO", "GUPDT", RemoteFilePath)
        RemoteFilePath = "\\fileserver.example\bbbb\suggestions\temp\GUPLOAD\" & CurrYear - 1
        SetDownloadFlag(structY.Con, "Balance", "GSRNO", "GUPDTP", RemoteFilePath)
        FillGrid(True)
    End Sub

    ''' <summary>
    ''' Same two-year pattern keyed on ASRNO, writing AUPDT for the current year and AUPDTP for the
    ''' previous one.
    ''' </summary>
    Private Sub btnACC_Click(sender As System.Object, e As System.EventArgs) Handles btnACC.Click
        Dim RemoteFilePath As String = "\\fileserver.example\bbbb\suggestions\temp\AUPLOAD\" & CurrYear
        SetDownloadFlag(structY.Con, "Balance", "ASRNO", "AUPDT", RemoteFilePath)
        RemoteFilePath = "\\fileserver.example\bbbb\suggestions\temp\AUPLOAD\" & CurrYear - 1
        SetDownloadFlag(structY.Con, "Balance", "ASRNO", "AUPDTP", RemoteFilePath)
        FillGrid(True)
    End Sub
End Class
End Namespace
