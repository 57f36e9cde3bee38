' Posts a grid of amounts as journal entries for two chosen accounts, labelled IR and IP, and
' recalculates their balances. OnFinishClick gathers the grid rows with a nonzero IR or IP amount
' into two lists with totals. For each account it recalculates any entry already tied to that
' account, then hands the list to ProcessRow, IR before IP. ProcessRow writes a header entry or
' adds to an existing one, writes one detail row per grid row when there are several, writes
' balance lines through BalanceTools, and links the entry to its account. DataHelpers.TargetObject
' holds the current IR and IP account numbers and is read and written by both the finish and
' recalculate handlers.
Imports System.Data.OleDb
Imports App.Forms2
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm6
    Inherits Form

    ''' <summary>
    ''' Writes one header entry, its details and its balance lines for a list of rows, and returns
    ''' the entry id it used. The fixed side of the posting comes from whichever account argument is
    ''' set. Each row supplies the other side through its third element, the serial number from the
    ''' grid.
    ''' </summary>
    Private Function ProcessRow(firstAccount As Integer, secondAccount As Integer, amount As Double, Optional rows As ArrayList = Nothing, Optional entryId As Integer = -1) As Integer
        ' If the amount is zero, or neither account is positive, nothing is written and the
        ' entryId passed in is returned unchanged.
        If (firstAccount > 0 Or secondAccount > 0) And Not amount = 0 Then
            Try
                Dim targetAccount, sourceAccount, multiRows, multiSource As Integer
                multiRows = 0
                multiSource = 0
                ' Every row written in this call shares this period text, built from the run
                ' counter plus one.
                Dim periodText As String = (DataHelpers.RunCounter + 1) & StringTable.ResourceString14359()
                ' With a single row, no detail rows are written, so the row's serial fills the
                ' empty account side. A non-positive amount (the IP call) fills firstAccount, and
                ' a positive one (the IR call) fills secondAccount.
                If rows.Count = 1 Then
                    If amount <= 0 Then
                        firstAccount = rows(0)(2)
                    Else
                        secondAccount = rows(0)(2)
                    End If
                ElseIf rows.Count > 1 Then
                    ' Several rows set multiRows, and multiSource decides which side varies per
                    ' row. Example: IR total 150 over rows of 100 and 50 is positive, so
                    ' multiSource is reset to 0, the source stays the IR account, and each row
                    ' becomes a target. An IP total passed as -150 keeps multiSource at 1, so each
                    ' row becomes a source.
                    multiRows = 1
                    multiSource = 1
                End If
                If amount > 0 Then multiSource = 0
                targetAccount = secondAccount
                sourceAccount = firstAccount
                ' The voucher number is read once as the last number plus one, and every row of
                ' this call reuses it.
                Dim voucherNo As Integer = Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LastVoucherNoQuery(), True)) + 1
                ' Label, info and kind are read per account so the header can store them alongside
                ' the account numbers.
                Dim targetLabel As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1946() & targetAccount, True)
                Dim targetInfo As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1947() & targetAccount, True)
                Dim targetKind As Integer = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1948() & targetAccount, True)
                Dim sourceLabel As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1946() & sourceAccount, True)
                Dim sourceInfo As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1947() & sourceAccount, True)
                Dim sourceKind As Integer = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1948() & sourceAccount, True)
                Dim record = Nothing
                Dim isNew As Boolean = True
                ' A non-positive entryId means no entry exists yet. A new row is inserted with
                ' only its id, and then it is filled by an update and given its multi-row flags.
                If entryId <= 0 Then
                    entryId = DataHelpers.GetNewId(DataHelpers.ConnectionHolder2.connectionString, StringTable.NewEntryIdQuery(), -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertEntryQuery() & entryId & StringTable.InsertEntryEnd(), True, True, StringTable.EmptyText())
                    ' The header always stores the absolute amount, so the sign only chooses
                    ' direction, not the stored value.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateEntryQuery() & entryId & StringTable.SetIdPart() & entryId & StringTable.SetPeriodPart() & periodText & StringTable.SetVoucherNoPart() & voucherNo & StringTable.SetSourceAccountPart() & sourceAccount & StringTable.SetTargetAccountPart() & targetAccount & StringTable.SetTargetKindPart() & targetKind & StringTable.SetSourceKindPart() & sourceKind & StringTable.GetString1092() & Math.Abs(amount) & StringTable.SetTargetLabelPart() & EscapeSqlText(targetLabel) & StringTable.SetTargetInfoPart() & EscapeSqlText(targetInfo) & StringTable.SetSourceLabelPart() & EscapeSqlText(sourceLabel) & StringTable.SetSourceInfoPart() & EscapeSqlText(sourceInfo) & StringTable.StringAt20027() & entryId, True, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14996() & multiRows & StringTable.CachedString14997() & multiSource & StringTable.GetString1100() & entryId, True, True, StringTable.EmptyText())
                Else
                    ' For an existing entry, only its stored total grows. Example: a stored 120.50
                    ' plus an amount of -30.25 gives 150.75, rounded to two places away from zero.
                    isNew = False
                    Dim storedTotal As Double = Math.Round(Math.Abs(amount) + DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32545() & entryId, False), 2, MidpointRounding.AwayFromZero)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32543() & storedTotal & StringTable.GetString1100() & entryId, True, True, StringTable.EmptyText())
                End If
                If rows.Count > 1 Then
                    Dim detailId As Integer = 0
                    Dim rowAmount, unusedAmount As Double
                    For rowIndex As Integer = 0 To rows.Count - 1
                        ' Each row amount is made positive and rounded to two places before it is
                        ' used in both balance lines, the detail row and the record.
                        rowAmount = Math.Abs(Math.Round(rows(rowIndex)(1), 2))
                        ' Only the varying side is looked up again. The fixed side keeps the
                        ' values read before the loop.
                        If multiSource = 1 Then
                            sourceAccount = rows(rowIndex)(2)
                            sourceLabel = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1946() & sourceAccount, True)
                            sourceInfo = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1947() & sourceAccount, True)
                            sourceKind = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1948() & sourceAccount, True)
                        Else
                            targetAccount = rows(rowIndex)(2)
                            targetLabel = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1946() & targetAccount, True)
                            targetInfo = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1947() & targetAccount, True)
                            targetKind = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1948() & targetAccount, True)
                        End If
                        ' Each row posts the same amount to the target under Choice13 and to the
                        ' source under BackupPrefix.
                        BalanceTools.WriteAmountLine(targetAccount, BalanceTools.Choice13, BalanceTools.Choice11, rowAmount)
                        BalanceTools.WriteAmountLine(sourceAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, rowAmount)
                        ' Detail rows follow the same pattern as the header: insert with the new
                        ' id and the parent entry id, then fill the remaining fields with an
                        ' update.
                        detailId = DataHelpers.GetNewId(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23433(), -1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertDetailQuery() & detailId & StringTable.GetString1076() & entryId & StringTable.InsertEntryEnd(), True, True, StringTable.EmptyText())
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23435() & detailId & StringTable.SetIdPart() & detailId & StringTable.SetPeriodPart() & periodText & StringTable.SetVoucherNoPart() & voucherNo & StringTable.SetSourceAccountPart() & sourceAccount & StringTable.SetTargetAccountPart() & targetAccount & StringTable.SetTargetKindPart() & targetKind & StringTable.SetSourceKindPart() & sourceKind & StringTable.GetString1092() & rowAmount & StringTable.SetTargetLabelPart() & EscapeSqlText(targetLabel) & StringTable.SetTargetInfoPart() & EscapeSqlText(targetInfo) & StringTable.SetSourceLabelPart() & EscapeSqlText(sourceLabel) & StringTable.SetSourceInfoPart() & EscapeSqlText(sourceInfo) & StringTable.StringAt20027() & detailId, True, True, StringTable.EmptyText())
                        ' The record array has ten slots, but only the eight slots named by
                        ' BalanceTools are set, and the others stay Nothing.
                        record = New Object(9) {}
                        record(BalanceTools.AccountColumn) = periodText
                        record(BalanceTools.CategoryColumn) = StringTable.EmptyText()
                        record(BalanceTools.Choice56) = targetAccount
                        record(BalanceTools.AmountColumn) = rowAmount
                        record(BalanceTools.Choice55) = voucherNo
                        record(BalanceTools.Choice53) = sourceAccount
                        record(BalanceTools.Choice57) = StringTable.EmptyText()
                        record(BalanceTools.Choice59) = entryId
                        BalanceTools.WriteRecord(record, False, BalanceTools.Choice62)
                    Next
                Else
                    ' With one row, or none, the whole absolute amount is posted once between the
                    ' two accounts, with no detail rows.
                    BalanceTools.WriteAmountLine(targetAccount, BalanceTools.Choice13, BalanceTools.Choice11, Math.Abs(amount))
                    BalanceTools.WriteAmountLine(sourceAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, Math.Abs(amount))
                    record = New Object(9) {}
                    record(BalanceTools.AccountColumn) = periodText
                    record(BalanceTools.CategoryColumn) = StringTable.EmptyText()
                    record(BalanceTools.Choice56) = targetAccount
                    record(BalanceTools.AmountColumn) = Math.Abs(amount)
                    record(BalanceTools.Choice55) = voucherNo
                    record(BalanceTools.Choice53) = sourceAccount
                    record(BalanceTools.Choice57) = StringTable.EmptyText()
                    record(BalanceTools.Choice59) = entryId
                    BalanceTools.WriteRecord(record, False, BalanceTools.Choice62)
                End If
                ' This runs on the other connection and links the entry to whichever argument
                ' holds the IR or IP account. For the IR call that is firstAccount, and for the IP
                ' call it is secondAccount.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LookupString23438() & entryId & StringTable.GetString1046() & IIf(firstAccount = DataHelpers.TargetObject(DataHelpers.IrAccountSlot) Or firstAccount = DataHelpers.TargetObject(DataHelpers.IpAccountSlot), firstAccount, secondAccount), False, True, StringTable.EmptyText())
            Catch
                ' On any failure the error is passed on to the caller, which shows it.
                ' Statements that already ran stay written.
                Throw
            End Try
        End If
        ' Returns the new id, the existing id, or the untouched argument when nothing was written.
        Return entryId
    End Function

    ''' <summary>
    ''' Checks that both account boxes are filled before any writing starts. A failure at any step
    ''' closes the progress window and shows the error text.
    ''' </summary>
    Private Sub OnFinishClick(sender As Object, e As EventArgs)
        Try
            If IrAccountBox.Text.Trim = StringTable.EmptyText() Then
                MsgBox(StringTable.StringAt32546(), MsgBoxStyle.Information)
                IrAccountBox.Focus()
            ElseIf IpAccountBox.Text.Trim = StringTable.EmptyText() Then
                MsgBox(StringTable.StringAt32547(), MsgBoxStyle.Information)
                IpAccountBox.Focus()
            Else
                MainForm.ProgressWindow().Start(StringTable.EmptyText())
                MainForm.ProgressWindow().ProgressBar.Step = 1
                ' The progress bar advances once per grid row during collection, not during the
                ' writes.
                MainForm.ProgressWindow().ProgressBar.Maximum = JvDataGrid.RowCount
                Dim ipEntryId, irEntryId As Integer
                ipEntryId = 0
                irEntryId = 0
                Dim irTotal, ipTotal As Double
                irTotal = 0
                ipTotal = 0
                Dim ipRows As New ArrayList
                Dim irRows As New ArrayList
                ' The status passed to each recalculation depends on the radio buttons: the third
                ' option gives Choice37, the first gives Choice38, and anything else gives
                ' Choice29.
                Dim status As Integer = IIf(ThirdOptionRadio.Checked, BalanceTools.Choice37, IIf(FirstOptionRadio.Checked, BalanceTools.Choice38, BalanceTools.Choice29))
                For rowIndex As Integer = 0 To JvDataGrid.RowCount - 1
                    ' A grid row with both amounts nonzero goes into both lists. Each list item is
                    ' party name, amount and serial number.
                    If JvDataGrid.Item(IpAmountColumn.Name, rowIndex).Value <> 0 Then
                        ipRows.Add({JvDataGrid.Item(PartyNameColumn.Name, rowIndex).Value, Val(JvDataGrid.Item(IpAmountColumn.Name, rowIndex).Value), JvDataGrid.Item(SerialNoColumn.Name, rowIndex).Value})
                        ipTotal += Val(JvDataGrid.Item(IpAmountColumn.Name, rowIndex).Value)
                    End If
                    If JvDataGrid.Item(IrAmountColumn.Name, rowIndex).Value <> 0 Then
                        irRows.Add({JvDataGrid.Item(PartyNameColumn.Name, rowIndex).Value, Val(JvDataGrid.Item(IrAmountColumn.Name, rowIndex).Value), JvDataGrid.Item(SerialNoColumn.Name, rowIndex).Value})
                        irTotal += Val(JvDataGrid.Item(IrAmountColumn.Name, rowIndex).Value)
                    End If
                    MainForm.ProgressWindow().AdvanceProgress()
                Next
                ' The old account in the slot locates the existing entry before the slot is
                ' overwritten with the new selection, so this order matters. RecalculateBalance's
                ' result becomes the entry id that ProcessRow adds to.
                If DataHelpers.TargetObject(DataHelpers.IrAccountSlot) > 0 Then
                    irEntryId = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LookupString23426() & DataHelpers.TargetObject(DataHelpers.IrAccountSlot), True)
                    irEntryId = RecalculateBalance(irEntryId, status)
                End If
                ' The last help value of the box is taken as the chosen account number.
                DataHelpers.TargetObject(DataHelpers.IrAccountSlot) = IrAccountBox.HelpValues(IrAccountBox.HelpValues.Length - 1)
                ProcessRow(DataHelpers.TargetObject(DataHelpers.IrAccountSlot), 0, irTotal, irRows, irEntryId)
                If DataHelpers.TargetObject(DataHelpers.IpAccountSlot) > 0 Then
                    ipEntryId = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LookupString23426() & DataHelpers.TargetObject(DataHelpers.IpAccountSlot), True)
                    ipEntryId = RecalculateBalance(ipEntryId, status)
                End If
                DataHelpers.TargetObject(DataHelpers.IpAccountSlot) = IpAccountBox.HelpValues(IpAccountBox.HelpValues.Length - 1)
                ' The IP total is negated so ProcessRow treats IP as the target side, with the
                ' rows as per-row sources.
                ProcessRow(0, DataHelpers.TargetObject(DataHelpers.IpAccountSlot), -ipTotal, ipRows, ipEntryId)
                ' Records the final IR and IP account pair once both postings are done.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32548() & DataHelpers.TargetObject(DataHelpers.IrAccountSlot) & StringTable.StringAt32549() & DataHelpers.TargetObject(DataHelpers.IpAccountSlot), False, True, StringTable.EmptyText())
                MainForm.ProgressWindow().Close()
                MsgBox(StringTable.LookupString23442(), MsgBoxStyle.Information)
            End If
        Catch
            MainForm.ProgressWindow().Close()
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a label can sit inside a quoted SQL literal, turning it's into
    ''' it''s. Nothing is returned as is.
    ''' </summary>
    Private Shared Function EscapeSqlText(value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    Private Sub OnShowSettingsClick(sender As Object, e As EventArgs)
        ' The flag is set before showing, so the settings window knows it was opened from this
        ' report.
        MainForm.SettingsWindow().OpenedFromReport = True
        MainForm.SettingsWindow().Show()
    End Sub

    ''' <summary>
    ''' Recalculates the entries already tied to the current IP and IR accounts with the selected
    ''' status, without posting any new rows or changing the stored account numbers.
    ''' </summary>
    Private Sub OnRecalculateClick(sender As Object, e As EventArgs)
        Dim ipEntryId, irEntryId As Integer
        ipEntryId = 0
        irEntryId = 0
        Dim status As Integer = IIf(ThirdOptionRadio.Checked, BalanceTools.Choice37, IIf(FirstOptionRadio.Checked, BalanceTools.Choice38, BalanceTools.Choice29))
        ' Runs IP before IR, the reverse of the finish order. Each step is skipped when its slot
        ' holds no positive account.
        If DataHelpers.TargetObject(DataHelpers.IpAccountSlot) > 0 Then
            ipEntryId = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LookupString23426() & DataHelpers.TargetObject(DataHelpers.IpAccountSlot), True)
            RecalculateBalance(ipEntryId, status)
        End If
        If DataHelpers.TargetObject(DataHelpers.IrAccountSlot) > 0 Then
            irEntryId = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LookupString23426() & DataHelpers.TargetObject(DataHelpers.IrAccountSlot), True)
            RecalculateBalance(irEntryId, status)
        End If
        MsgBox(StringTable.LookupString23445(), MsgBoxStyle.Information)
    End Sub
End Class
End Namespace
