' Lists accounts whose recomputed balance (an opening value plus a per-account scalar) differs
' from their stored closing balance, and in a second mode checks one chosen party's ledger
' entries. LoadPartyBalances fills grid Dg, and Dg then feeds the summary labels, the text report
' written by BtnView_Click and the LedgerForm opened by BtnLedger_Click. When ViewMode is
' mieChkLedger, Load shows PnlSelAcc instead: the user picks a party from DgParty into
' mnSelLedgId, and btnProceed_Click runs the checks and fills DgLedgerErr. btnBankhelp_Click and
' BtnPartyBack_Click switch between PnlSelAcc and PnlParty, while Control_KeyDown routes Escape,
' Enter and F10 before the focused control sees them. Database reads go through the shared
' DataHelpers.Db command and reader, which each method closes with CloseDrRd when it is done.
Imports mySWTOOL.melraRel
Namespace App.Forms
Public Class PartyBalanceForm
    ''' <summary>
    ''' Read only in PartyBalanceForm_Load, so it must be set before the form is first shown; Load
    ''' changes the layout only when it equals mieChkLedger.
    ''' </summary>
    Public ViewMode As Integer = miePLSEL
    ''' <summary>
    ''' The two mode values compared with ViewMode; they are declared without a type, so they are
    ''' held as Object.
    ''' </summary>
    Public ReadOnly miePLSEL = 1, mieChkLedger = 2
    ''' <summary>
    ''' Id of the party chosen in DgParty, taken from its DgPSrNo column; 0 means nothing chosen,
    ''' and btnProceed_Click refuses to run until it is above 0. btnBankhelp_Click uses it to
    ''' reselect the same row when the list reopens.
    ''' </summary>
    Private mnSelLedgId As Integer = 0
    Private mstrCurrdecimal As String = Localization.StringTable.EmptyText
    ''' <summary>
    ''' Toggle used by CboBank_Gotfocus: BtnPartyBack_Click hands focus back to CboBank, so without
    ''' it an empty box would reopen the party list the moment it was closed. With the flag, the
    ''' list opens only on every other focus while the box is empty.
    ''' </summary>
    Private mbolPcatAll As Boolean = False

    ''' <summary>
    ''' Brings the main window's menu back into view and reselects its menu item, so the keyboard
    ''' returns to where this form was opened from; runs however the form closes, including through
    ''' BtnBack_Click.
    ''' </summary>
    Private Sub PartyBalanceForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainForm.MenuPanel.Visible = True
        My.Forms.MainForm.AccountMenuItem.ShowDropDown()
        My.Forms.MainForm.PartyBalanceMenuItem.Select()
    End Sub

    Private Sub Control_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape goes through BtnBack_Click, which first closes the party list if it is open and
        ' closes the form only on a later press.
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            Call BtnBack_Click(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            If Me.PnlSelAcc.Visible = True Then
                e.Handled = True
                ' Because KeyPreview is on, this handler runs before DgParty_KeyDown. While the
                ' party list is open, Enter here takes the highlighted DgParty row as the chosen
                ' party, as DgParty_KeyDown does.
                If Me.PnlParty.Visible = True AndAlso Not IsNothing(DgParty.CurrentRow) Then
                    mnSelLedgId = CInt(DgParty.CurrentRow.Cells(Me.DgPSrNo.Name).Value)
                    Me.CboBank.Text = CStr(DgParty.CurrentRow.Cells(Me.DgPName.Name).Value)
                    Call BtnPartyBack_Click(sender, e)
                End If
            Else
                ' In the balance view Enter opens the ledger of the highlighted Dg row.
                e.Handled = True
                Call BtnLedger_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 starts the check only in the selection view; in the balance view it does
            ' nothing.
            If Me.PnlSelAcc.Visible = True Then
                Call btnProceed_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub PartyBalanceForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Sizing and column scaling run in both modes; the block below only switches panels for
        ' the ledger-check mode.
        Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

        Call ScreenScaler.ScaleGridColumns(Me.Dg, -1)
        If ViewMode = mieChkLedger Then
            Me.PnlChkLedgBal.Visible = False
            Me.PnlSelAcc.Visible = True
            Me.LblTitle.Text = Localization.StringTable.StringAt33156
            Me.PnlParty.DbSourceFile = DataHelpers.CurrentPath & Localization.StringTable.GetString1020
            ' Loads the party list that btnBankhelp_Click shows and from which mnSelLedgId is
            ' later taken.
            Call DataHelpers.FillGrid(DataHelpers.Db.connectionString, Localization.StringTable.GetString1026, Me.DgParty)
            Call ScreenScaler.ScaleGridColumns(Me.DgParty, -1)
            ' When CboBank gets focus while empty, CboBank_Gotfocus opens the party list.
            Me.CboBank.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Fills Dg with every account whose two rounded balances differ and enables the view and
    ''' ledger buttons only if at least one row was added. It returns True in every case, even after
    ''' an error was reported.
    ''' </summary>
    Public Function LoadPartyBalances() As Object

        Dim dblLedgOnDat As Double = 0, dblTotClBal As Double = 0
        ' Index of the next grid row to fill; rows are written from index 0, so Dg is expected to
        ' be empty when this runs.
        Dim intcnt As Integer = 0
        Try
            Me.ProgressBar1.Visible = True
            Me.ProgressBar1.Value = 0
            ' Maximum comes from a separate count query; Value is then raised once for each row
            ' the reader returns.
            Me.ProgressBar1.Maximum = CInt(Val(DataHelpers.GetScalar(DataHelpers.Db.connectionString, Localization.StringTable.ResourceString14172, False)))
            DataHelpers.Db.Com = New OleDb.OleDbCommand(Localization.StringTable.ResourceString14173, DataHelpers.Db.connectionString)
            DataHelpers.Db.Rd = DataHelpers.Db.Com.ExecuteReader
            While DataHelpers.Db.Rd.Read
                Me.ProgressBar1.Value += 1

                ' Adds the opening value from the reader to a scalar fetched per account by its
                ' id, then rounds; e.g. 100.004 + 49.999 = 150.003 rounds to 150.00.
                dblLedgOnDat = CDbl(Math.Round(DataHelpers.Db.Rd(Localization.StringTable.CachedString14889) + Val(DataHelpers.GetScalar(DataHelpers.Db.connectionString, CStr(Localization.StringTable.StringAt33157 & DataHelpers.Db.Rd(Localization.StringTable.FieldAcId)), True)), 2))
                dblTotClBal = CDbl(Math.Round(DataHelpers.Db.Rd(Localization.StringTable.FieldClBal), 2))
                ' Both sides are rounded to 2 places before the exact comparison, so with a
                ' closing balance of 150.00 the example above is treated as equal and skipped;
                ' only mismatches reach the grid.
                If Not dblLedgOnDat = dblTotClBal Then
                    Me.Dg.Rows.Add(1)
                    Me.Dg(Me.DgDbAcNm.Name, intcnt).Value = DataHelpers.Db.Rd(Localization.StringTable.FieldAcName).ToString.Trim
                    Me.Dg(Me.DgDbAcType.Name, intcnt).Value = DataHelpers.Db.Rd(Localization.StringTable.FieldAcType).ToString.Trim
                    Me.Dg(Me.DgLedgBal.Name, intcnt).Value = Math.Round(dblLedgOnDat, 2)
                    Me.Dg(Me.DgClBal.Name, intcnt).Value = Math.Round(DataHelpers.Db.Rd(Localization.StringTable.FieldClBal), 2)
                    Me.Dg(Me.DgOpBal.Name, intcnt).Value = Math.Round(DataHelpers.Db.Rd(Localization.StringTable.CachedString14889), 2)
                    Me.Dg(Me.DgDbBal.Name, intcnt).Value = Math.Round(DataHelpers.Db.Rd(Localization.StringTable.ResolveString28700), 2)
                    Me.Dg(Me.DgCrBal.Name, intcnt).Value = Math.Round(DataHelpers.Db.Rd(Localization.StringTable.ResolveString28702), 2)
                    Me.Dg(Me.DgAcTypeid.Name, intcnt).Value = DataHelpers.Db.Rd(Localization.StringTable.FieldAcTypeId)
                    Me.Dg(Me.DgAcid.Name, intcnt).Value = DataHelpers.Db.Rd(Localization.StringTable.FieldAcId)
                    intcnt = intcnt + 1
                End If
            End While
            Call DataHelpers.CloseDrRd(DataHelpers.Db.Com, DataHelpers.Db.Rd, Nothing)
        Catch ex As Exception
            ' Rows added before the failure stay in the grid; the reader is closed here only if
            ' the loop did not already close it.
            If Not IsNothing(DataHelpers.Db.Rd) AndAlso Not DataHelpers.Db.Rd.IsClosed Then
                Call DataHelpers.CloseDrRd(DataHelpers.Db.Com, DataHelpers.Db.Rd, Nothing)
            End If
            MsgBox(Err.Description)
        End Try
        ' With no rows there is nothing to view or open, so both buttons are disabled.
        Me.BtnView.Enabled = IIf(Me.Dg.RowCount > 0, True, False)
        Me.BtnLedger.Enabled = IIf(Me.Dg.RowCount > 0, True, False)
        Me.ProgressBar1.Visible = False
        Me.Dg.Focus()
        Return True
    End Function

    Private Sub BtnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnView.Click
        Try
            Dim intcnt As Integer = 0
            Dim pathDoc As String
            ' The file name includes DataHelpers.RunCounter, placed under DataHelpers.BasePath.
            pathDoc = DataHelpers.BasePath & Localization.StringTable.StringAt33158 & DataHelpers.RunCounter & Localization.StringTable.GetCachedString2867
            Try
                ' Every WriteAllText below appends, so any old file is deleted first; if the
                ' delete fails the error is ignored and the new lines are appended to the old
                ' content.
                If My.Computer.FileSystem.FileExists(pathDoc) Then
                    My.Computer.FileSystem.DeleteFile(pathDoc)
                End If
            Catch
            End Try
            ' Header line: account padded to 50 characters, then three 15-character columns joined
            ' by the same separator used for each row.
            My.Computer.FileSystem.WriteAllText(pathDoc, DataHelpers.PadR(Localization.StringTable.TitleAccount, 50, " "c) & Localization.StringTable.GetString1076 & DataHelpers.PadR(Localization.StringTable.HeaderType, 15, " "c) & Localization.StringTable.GetString1076 & DataHelpers.PadL(Localization.StringTable.ResourceString14148, 15, " "c) & Localization.StringTable.GetString1076 & DataHelpers.PadL(Localization.StringTable.ResourceString14150, 15, " "c) & Localization.StringTable.GetCachedString2820, True)
            Me.ProgressBar1.Visible = True
            Me.ProgressBar1.Value = 0
            Me.ProgressBar1.Maximum = Me.Dg.RowCount
            For intcnt = 0 To Me.Dg.RowCount - 1
                ' Text fields are padded on the right and amounts on the left, so e.g. 1234.5
                ' becomes eight spaces then the number, and the amounts line up on the right.
                My.Computer.FileSystem.WriteAllText(pathDoc, DataHelpers.PadR(CStr(Me.Dg(Me.DgDbAcNm.Name, intcnt).Value), 50, " "c) & Localization.StringTable.GetString1076 & DataHelpers.PadL(CStr(Me.Dg(Me.DgDbAcType.Name, intcnt).Value), 15, " "c) & Localization.StringTable.GetString1076 & DataHelpers.PadL(CStr(Me.Dg(Me.DgLedgBal.Name, intcnt).Value), 15, " "c) & Localization.StringTable.GetString1076 & DataHelpers.PadL(CStr(Me.Dg(Me.DgClBal.Name, intcnt).Value), 15, " "c) & Localization.StringTable.CachedText1528, True)
                Me.ProgressBar1.Value += 1
            Next

            Me.ProgressBar1.Visible = False
            If My.Computer.FileSystem.FileExists(pathDoc) Then
                ' Opens the report with the program at DataHelpers.AltToolPath; Wait is False, so
                ' this method returns without waiting for that program.
                Shell(DataHelpers.AltToolPath & Localization.StringTable.ShellArgOpen & pathDoc & Localization.StringTable.LazyString1976, AppWinStyle.NormalFocus, False, -1)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Handles BtnExit and is also called for Escape: it closes the party list when that is open
    ''' and closes the form only otherwise.
    ''' </summary>
    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click

        If Me.PnlParty.Visible = True Then
            Call BtnPartyBack_Click(sender, e)
        Else
            Me.Close()
        End If

    End Sub

    Private Sub BtnLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLedger.Click
        ' With no current row there is no account to open.
        If IsNothing(Me.Dg.CurrentRow) Then Exit Sub
        ' Values are set on the LedgerForm default instance before Show, so that form reads them
        ' when it is displayed.
        My.Forms.LedgerForm.ViewMode = CInt(My.Forms.LedgerForm.LedgerViewMode)
        My.Forms.LedgerForm.SelectedAccountId = CInt(Me.Dg.CurrentRow.Cells(Me.DgAcid.Name).Value)
        My.Forms.LedgerForm.SelectedAccountTypeId = CInt(Me.Dg.CurrentRow.Cells(Me.DgAcTypeid.Name).Value)
        My.Forms.LedgerForm.TxtAccountName.Text = CStr(Me.Dg.CurrentRow.Cells(Me.DgDbAcNm.Name).Value)
        My.Forms.LedgerForm.Show()
    End Sub

    ''' <summary>
    ''' Copies the current Dg row's figures into the summary labels; any error, such as an empty
    ''' name cell, is swallowed and the labels keep whatever was already set.
    ''' </summary>
    Private Sub Dg_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dg.CellEnter
        Try
            If Not IsNothing(Me.Dg.CurrentRow) Then
                Me.lblPartyName.Text = Me.Dg.CurrentRow.Cells(Me.DgDbAcNm.Name).Value.ToString.Trim
                Me.LblTotOpBal.Text = CStr(Me.Dg.CurrentRow.Cells(Me.DgOpBal.Name).Value)
                Me.LblTotDBBal.Text = CStr(Me.Dg.CurrentRow.Cells(Me.DgDbBal.Name).Value)
                Me.LblTotCrBal.Text = CStr(Me.Dg.CurrentRow.Cells(Me.DgCrBal.Name).Value)
                Me.LblTotClBal.Text = CStr(Me.Dg.CurrentRow.Cells(Me.DgClBal.Name).Value)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the party list: hides the category box and its label, highlights the last chosen party
    ''' (or the first row when none is chosen), and puts PnlParty on top.
    ''' </summary>
    Private Sub btnBankhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBankHelp.Click
        Me.cmbPcat.Text = Localization.StringTable.CachedString531
        Me.cmbPcat.Visible = False
        Me.Label84.Visible = False
        If mnSelLedgId > 0 Then
            Call DataHelpers.SelectMatchingRow(Me.DgParty, Me.DgParty.Columns(Me.DgPName.Name).Index, Me.DgParty.Columns(Me.DgPSrNo.Name).Index, mnSelLedgId)
        Else
            If Me.DgParty.RowCount > 0 Then
                Me.DgParty(Me.DgPName.Name, 0).Selected = True
            End If
        End If
        Me.PnlParty.Visible = True
        Me.PnlParty.BringToFront()
        ' Disabling the selection panel keeps keyboard input in the list until BtnPartyBack_Click
        ' enables it again.
        Me.PnlSelAcc.Enabled = False
        Me.DgParty.Focus()
    End Sub

    Private Sub CboBank_Gotfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboBank.GotFocus
        If Me.CboBank.Text.Trim = Localization.StringTable.EmptyText Then
            Try
                If Not mbolPcatAll Then
                    mbolPcatAll = True
                    Call btnBankhelp_Click(sender, e)
                Else
                    mbolPcatAll = False
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub CboBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBank.KeyDown

        ' Space in the party box opens the full party list.
        If e.KeyCode = Keys.Space Then
            Call btnBankhelp_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Hides every DgParty row whose cell in the current cell's column does not contain the search
    ''' text, so the user picks the column by where the cursor sits.
    ''' </summary>
    Private Sub btnfilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfilter.Click
        If Not IsNothing(DgParty.CurrentCell) Then
            If Me.TxtMSearch.Text.Trim <> Localization.StringTable.EmptyText Then
                For intcnt As Integer = 0 To Me.DgParty.RowCount - 1
                    Try
                        ' Comparison is case-insensitive through ToUpper: "ram" matches "SHRIRAM".
                        ' If a row throws (e.g. an empty cell), that row keeps its current
                        ' visibility.
                        Me.DgParty.Rows(intcnt).Visible = IIf(Me.DgParty.Rows(intcnt).Cells(Me.DgParty.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(Me.TxtMSearch.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                ' With empty search text a message is shown and no row changes.
                MsgBox(Localization.StringTable.LazyString1993)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Undoes btnfilter_Click by showing every row; a row that cannot be shown is skipped.
    ''' </summary>
    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        For intcnt As Integer = 0 To Me.DgParty.RowCount - 1
            Try
                Me.DgParty.Rows(intcnt).Visible = True
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Closes the party list and gives focus back to CboBank, which fires CboBank_Gotfocus;
    ''' mbolPcatAll stops that from reopening the list.
    ''' </summary>
    Private Sub BtnPartyBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPartyBack.Click
        Me.PnlParty.Visible = False
        Me.PnlSelAcc.Enabled = True
        Me.CboBank.Focus()
    End Sub

    Private Sub cmbPcat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPcat.SelectedIndexChanged

        ' Reloads the party list; for index 0 no category text is added to the query, while any
        ' other index inserts cmbPcat.Text between two string-table pieces.
        Call DataHelpers.FillGrid(DataHelpers.Db.connectionString, CStr(Localization.StringTable.LazyString1973 & IIf(Me.cmbPcat.SelectedIndex > 0, Localization.StringTable.LazyString1972 & Me.cmbPcat.Text & Localization.StringTable.GetString1059, Localization.StringTable.EmptyText) & Localization.StringTable.LazyString1934), Me.DgParty)

    End Sub

    ''' <summary>
    ''' Runs the ledger check for the party in mnSelLedgId: an initial statement, then a per-entry
    ''' count that sets a flag through a second statement, then a final query whose rows are listed
    ''' in DgLedgerErr.
    ''' </summary>
    Private Sub btnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProceed.Click
        Try
            If mnSelLedgId > 0 Then
                Try
                    Me.DgLedgerErr.Visible = True
                    Me.ProgressBar2.Visible = True
                    Me.ProgressBar2.Step = 1
                    Me.ProgressBar2.Value = 0
                    ' Count query built with the same id and BalanceTools.Choice01/Choice02 pieces
                    ' as the reader opened below, so Maximum follows the number of entries it
                    ' returns.
                    Me.ProgressBar2.Maximum = CInt(Val(DataHelpers.GetScalar(DataHelpers.Db.connectionString, CStr(Localization.StringTable.StringAt33159 & mnSelLedgId & Localization.StringTable.StringAt33160 & BalanceTools.Choice01 & Localization.StringTable.ResourceString14208 & BalanceTools.Choice02 & Localization.StringTable.QueryEnd), False)))
                    Me.DgLedgerErr.Rows.Clear()
                    Dim intcnt As Integer = 0
                    Dim cmdLedger As New OleDb.OleDbCommand
                    ' Executed once before the reader opens, with mnSelLedgId inserted twice into
                    ' the statement.
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.StringAt33161 & mnSelLedgId & Localization.StringTable.StringAt33162 & mnSelLedgId & Localization.StringTable.StringAt33163, False, True, Localization.StringTable.EmptyText)
                    DataHelpers.Db.Com = New OleDb.OleDbCommand(CStr(Localization.StringTable.StringAt33164 & mnSelLedgId & Localization.StringTable.StringAt33160 & BalanceTools.Choice01 & Localization.StringTable.ResourceString14208 & BalanceTools.Choice02 & Localization.StringTable.StringAt33165), DataHelpers.Db.connectionString)
                    DataHelpers.Db.Rd = DataHelpers.Db.Com.ExecuteReader
                    Dim rdLedger As OleDb.OleDbDataReader
                    While DataHelpers.Db.Rd.Read
                        Try
                            intcnt = 0
                            ' A second command is opened on the shared connection while
                            ' DataHelpers.Db.Rd is still open on it, once per entry, keyed by that
                            ' entry's account id and BalanceTools.Choice60.
                            cmdLedger = New OleDb.OleDbCommand(CStr(Localization.StringTable.StringAt33166 & BalanceTools.Choice60 & Localization.StringTable.GetStringSlot2337 & DataHelpers.Db.Rd(Localization.StringTable.FieldAcId)), DataHelpers.Db.connectionString)
                            rdLedger = cmdLedger.ExecuteReader
                            While rdLedger.Read
                                ' Only the row count is used; the values read are ignored.
                                intcnt = intcnt + 1
                            End While
                            Call DataHelpers.CloseDrRd(cmdLedger, rdLedger, Nothing)
                            ' Writes 1 when exactly two rows were found and 0 otherwise: 2 gives
                            ' 1, while 1 or 3 give 0.
                            Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, CStr(Localization.StringTable.StringAt33167 & IIf(intcnt = 2, 1, 0) & Localization.StringTable.StringAt33168 & BalanceTools.Choice60 & Localization.StringTable.GetStringSlot2337 & DataHelpers.Db.Rd(Localization.StringTable.FieldAcId)), False, True, Localization.StringTable.EmptyText)
                            ' A failing entry is skipped by the Catch below without advancing the
                            ' bar, and the loop goes on with the next entry.
                            Me.ProgressBar2.Value += 1
                        Catch ex As Exception
                        End Try
                    End While
                    Call DataHelpers.CloseDrRd(DataHelpers.Db.Com, DataHelpers.Db.Rd, Nothing)
                    ' Final query, again with mnSelLedgId used twice; each row it returns becomes
                    ' one line of DgLedgerErr.
                    cmdLedger = New OleDb.OleDbCommand(Localization.StringTable.StringAt33169 & mnSelLedgId & Localization.StringTable.StringAt33162 & mnSelLedgId & Localization.StringTable.StringAt33170, DataHelpers.Db.connectionString)
                    rdLedger = cmdLedger.ExecuteReader
                    intcnt = 0
                    While rdLedger.Read
                        Try
                            Me.DgLedgerErr.Rows.Add(1)
                            Me.DgLedgerErr(Me.DgEntType.Name, intcnt).Value = BalanceTools.MapChoiceToText(rdLedger(Localization.StringTable.GetCachedString26770))
                            ' The sign picks the side: a positive or zero amount fills the debit
                            ' account fields and amount, while e.g. -250 fills the other account
                            ' fields and shows 250 in the credit column.
                            If rdLedger(Localization.StringTable.FieldAmount) >= 0 Then
                                Me.DgLedgerErr(Me.DgAcname.Name, intcnt).Value = rdLedger(Localization.StringTable.CachedString14993).ToString.Trim
                                Me.DgLedgerErr(Me.DgAcType.Name, intcnt).Value = rdLedger(Localization.StringTable.CachedString14994).ToString.Trim
                                Me.DgLedgerErr(Me.DgDbAcAmt.Name, intcnt).Value = rdLedger(Localization.StringTable.FieldAmount)
                            Else
                                Me.DgLedgerErr(Me.DgAcname.Name, intcnt).Value = rdLedger(Localization.StringTable.StringAt6439).ToString.Trim
                                Me.DgLedgerErr(Me.DgAcType.Name, intcnt).Value = rdLedger(Localization.StringTable.CachedString14995).ToString.Trim
                                Me.DgLedgerErr(Me.DgCrAcAmt.Name, intcnt).Value = Math.Abs(rdLedger(Localization.StringTable.FieldAmount))
                            End If
                            Me.DgLedgerErr(Me.DgRefNo.Name, intcnt).Value = rdLedger(Localization.StringTable.StringAt33171).ToString.Trim
                            Me.DgLedgerErr(Me.DgLINK.Name, intcnt).Value = rdLedger(Localization.StringTable.CachedString791)
                            Me.DgLedgerErr(Me.DgRemark.Name, intcnt).Value = rdLedger(Localization.StringTable.RemarkText).ToString.Trim
                            Try
                                ' The date is shown formatted in DDgAcDt and kept as raw text in
                                ' DgAcDt; if formatting throws, both are left blank and the row is
                                ' still kept.
                                Me.DgLedgerErr(Me.DDgAcDt.Name, intcnt).Value = ToolModule.SetDateInShowFormat(rdLedger(Localization.StringTable.CachedString723).ToString)
                                Me.DgLedgerErr(Me.DgAcDt.Name, intcnt).Value = rdLedger(Localization.StringTable.CachedString723).ToString
                            Catch ex As Exception
                            End Try
                            intcnt = intcnt + 1
                        Catch ex As Exception
                        End Try
                    End While
                    Call DataHelpers.CloseDrRd(cmdLedger, rdLedger, Nothing)
                Catch ex As Exception
                    MsgBox(Err.Description)
                End Try
                ' Hidden whether or not the check finished without error.
                Me.ProgressBar2.Visible = False
            Else
                ' No party chosen yet, so focus goes back to the party box to pick one.
                MsgBox(Localization.StringTable.StringAt33172)
                Me.CboBank.Focus()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the current Dg row's debit, credit and closing cells with figures that
    ''' BalanceTools.ReadCoordinates returns for its account id; any error leaves the row as it was.
    ''' </summary>
    Private Sub lblBalanceFromLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBalanceFromLedger.Click
        If Not IsNothing(Me.Dg.CurrentRow) Then
            ' Four elements (0 to 3); element 0 of the returned array is not used.
            Dim dblBal(3) As Double
            Try
                dblBal = BalanceTools.ReadCoordinates(CInt(Me.Dg.CurrentRow.Cells(Me.DgAcid.Name).Value))
                ' The summary labels are not refreshed here; they change only when Dg_CellEnter
                ' fires again.
                Me.Dg.CurrentRow.Cells(Me.DgDbBal.Name).Value = dblBal(1)
                Me.Dg.CurrentRow.Cells(Me.DgCrBal.Name).Value = dblBal(2)
                Me.Dg.CurrentRow.Cells(Me.DgClBal.Name).Value = dblBal(3)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enter takes the highlighted party's id and name and closes the list, while Escape closes it
    ''' without changing the choice; an error, such as having no current row, is swallowed.
    ''' </summary>
    Private Sub DgParty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgParty.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                mnSelLedgId = CInt(DgParty.CurrentRow.Cells(Me.DgPSrNo.Name).Value)
                Me.CboBank.Text = CStr(DgParty.CurrentRow.Cells(Me.DgPName.Name).Value)
                Call BtnPartyBack_Click(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Call BtnPartyBack_Click(sender, e)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the account-selection panel above the others and focuses CboBank, whose GotFocus
    ''' handler may then open the party list while its text is empty.
    ''' </summary>
    Private Sub BtnSelAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.PnlSelAcc.Visible = True
        Me.PnlSelAcc.BringToFront()
        Me.CboBank.Focus()
    End Sub

End Class
End Namespace
