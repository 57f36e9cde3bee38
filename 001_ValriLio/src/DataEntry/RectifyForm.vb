' Carries stock and balances forward from an archived data set into the current one and closes the
' form when done. BtnRectify_Click runs one command on the archive connection, then runs each step
' whose checkbox is ticked: closing the opening balance, exporting pending balances, and carrying
' goods. For goods, ProcessLots first adds missing items. Each item row is then written as a
' summary, lot or batch stock record through SaveStockRecord or WriteLotRecord. Both price each
' item through VPurcPrice, using the method chosen by the radio buttons. These methods share
' DataHelpers.Archiver.Command and Archiver.Reader: SaveStockRecord and WriteLotRecord read
' whatever row that reader is on, so they only work inside the loop that has it positioned.
Imports App.Forms
Imports Localization

Namespace DataEntry
Public Class RectifyForm

    ''' <summary>
    ''' Runs however the form closes (exit button, Escape, Alt+F4 or a successful rectify) and gives
    ''' control back to the main form by showing its panel, opening its main menu drop-down and
    ''' selecting the menu bar.
    ''' </summary>
    Private Sub RectifyForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainForm.MainPanel.Visible = True : My.Forms.MainForm.MainMenuItem.ShowDropDown() : My.Forms.MainForm.MainMenuBar.Select()
    End Sub

    ''' <summary>
    ''' F10 starts the rectify run as if the button were clicked. Escape or Alt+F4 goes through the
    ''' exit handler instead. The KeyEventArgs is passed on as the EventArgs, which the handlers
    ''' accept because it derives from EventArgs.
    ''' </summary>
    Private Sub RectifyForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F10) Then
            BtnRectify_Click(sender, e)
        ElseIf ((e.KeyCode = Keys.Escape) Or (e.Alt And (e.KeyCode = Keys.F4))) Then
            ' Marking the key handled before closing stops the form from processing it any
            ' further.
            e.Handled = True : btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub RectifyForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The main form's header is set to this form's title, and focus goes to the first option
        ' checkbox so keyboard navigation starts there.
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True) : My.Forms.MainForm.LblHeader.Text = LblTitle.Text : ChkGSetup.Focus()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs the selected steps in a fixed order: archive command, opening balance, pending
    ''' balances, then goods. Any exception, including those rethrown by the inner blocks, ends up
    ''' in the outer Catch. There it is shown in a message box and the form stays open. The Finally
    ''' block releases the archiver on every path.
    ''' </summary>
    Private Sub BtnRectify_Click(sender As Object, e As EventArgs) Handles BtnRectify.Click
        Try
            ' Built from the previous base path and RunCounter minus one, so a RunCounter of 5
            ' puts 4 into the text, followed by the title text and a statement end.
            Dim LsRvNo As String = DataHelpers.PreviousBasePath & StringTable.GetString1043() & (DataHelpers.RunCounter - 1)
            DataHelpers.Archiver.Execute(StringTable.LazyString1955() & LsRvNo & StringTable.GetString1044() & StatusFiles.TitleText & StringTable.StatementEnd())
            LblOpt.Visible = True : ProgressBar1.Visible = True

            If (ChkGSetup.Checked = True) Then
                ' Records are reloaded only when closing the opening balance reports success.
                If My.Forms.BalanceForm.CloseOpeningBalance() Then ImportModule.LoadRecords()
            End If

            If (chkClBalance.Checked = True) Then
                BalanceTools.ExportPending()
            End If

            If (ChkClgoods.Checked = True) Then
                LblOpt.Text = StringTable.LookupString23224()
                ' Method code passed down as t to VPurcPrice: 1 average, 2 lowest, 3 highest, 4
                ' latest, 5 master. If no radio button is checked it stays 0, which VPurcPrice
                ' handles through its Case Else, the same as 5.
                Dim I1_Count As Integer = 0
                ' The transaction date text is RunCounter followed by the month and then the day,
                ' each padded to two characters with "0". For example, month 3 adds "03". When a
                ' month or day value is 0 or less, a fixed table string takes its place.
                Dim LsTransDt As String = CStr(DataHelpers.RunCounter)
                If (DataHelpers.TargetObject(DataHelpers.MonthKey) > 0) Then LsTransDt += DataHelpers.PadLeft(CStr(DataHelpers.TargetObject(DataHelpers.MonthKey)), 2, "0"c) Else LsTransDt += StringTable.GetString4788()
                If (DataHelpers.TargetObject(DataHelpers.DayKey) > 0) Then LsTransDt += DataHelpers.PadLeft(CStr(DataHelpers.TargetObject(DataHelpers.DayKey)), 2, "0"c) Else LsTransDt += StringTable.GetString4785()
                If (RdAverage.Checked = True) Then
                    I1_Count = 1
                ElseIf (RdLowest.Checked = True) Then
                    I1_Count = 2
                ElseIf (RdHighest.Checked = True) Then
                    I1_Count = 3
                ElseIf (RdLatest.Checked = True) Then
                    I1_Count = 4
                ElseIf (RdMaster.Checked = True) Then
                    I1_Count = 5
                End If
                ' Must run before the goods reader below is opened: ProcessLots reassigns and
                ' closes the same shared Archiver.Command and Archiver.Reader.
                ProcessLots()

                ' The bar's maximum comes from a count on the archive, and each item row read
                ' later adds exactly 1. The count must therefore match those rows, because a
                ' ProgressBar throws when Value is set above Maximum. Val turns a non-numeric
                ' result into 0.
                ProgressBar1.Value = 0 : ProgressBar1.Maximum = Val(DataHelpers.GetScalar(DataHelpers.Archiver.connectionString, StringTable.LookupString23225(), False))

                Dim LRPTCmd_TR As OleDb.OleDbCommand
                Dim LRPTDr_TR As OleDb.OleDbDataReader
                Try
                    LRPTCmd_TR = New OleDb.OleDbCommand(StringTable.LookupString23226() & BalanceTools.Choice87, DataHelpers.Db.connectionString)
                    LRPTDr_TR = LRPTCmd_TR.ExecuteReader
                    While LRPTDr_TR.Read
                        DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LookupString23227() & LRPTDr_TR(StringTable.ItemIdField()), False, True, StringTable.EmptyText())
                    End While
                    ' Rows were read to the end. CloseReader gets the command, the reader and a
                    ' Nothing connection variable.
                    Dim LRPTCon_TR As OleDb.OleDbConnection = Nothing : DataHelpers.CloseReader(LRPTCmd_TR, LRPTDr_TR, LRPTCon_TR)
                Catch ex As Exception
                    ' On failure the reader and command are released here before the exception is
                    ' rethrown to the outer handler.
                    If LRPTDr_TR IsNot Nothing Then LRPTDr_TR.Close()
                    If LRPTCmd_TR IsNot Nothing Then LRPTCmd_TR.Dispose()
                    Throw
                End Try
                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LookupString23228() & BalanceTools.Choice87, False, True, StringTable.EmptyText())
                Try
                    Dim Lsqty As Double = 0
                    Dim LsRemQty As Double = 0
                    ' Three modes: batch detail, lot detail, or a summary record per item. The two
                    ' detail checkboxes clear each other, and batch wins if both were somehow set.
                    If (ChkGdBatchDet.Checked = True) Then
                        DataHelpers.Archiver.Command = New OleDb.OleDbCommand(StringTable.LookupString23229(), DataHelpers.Archiver.connectionString)
                        DataHelpers.Archiver.Reader = DataHelpers.Archiver.Command.ExecuteReader
                        While DataHelpers.Archiver.Reader.Read
                            Lsqty = 0
                            ' The item's remaining quantity is split across its batch rows, oldest
                            ' first in whatever order the query returns.
                            LsRemQty = CDbl(DataHelpers.Archiver.Reader(StringTable.LookupString15248()))
                            ' A second reader over this item's batch rows, filtered by Choice09,
                            ' is opened on the archive connection while the outer item reader is
                            ' still open.
                            Dim LRPTCmd_CO As New OleDb.OleDbCommand(StringTable.LookupString23230() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()) & StringTable.LookupString23231() & BalanceTools.Choice09 & StringTable.LookupString23232(), DataHelpers.Archiver.connectionString)
                            Dim LRPTDr_CO As OleDb.OleDbDataReader = LRPTCmd_CO.ExecuteReader
                            While LRPTDr_CO.Read
                                ' Each row takes the smaller of its own quantity and what remains.
                                ' With 10 remaining and rows of 4, 3 and 8, the records get 4, 3
                                ' and 3. The loop then exits at the next row because nothing
                                ' remains.
                                If (LsRemQty > 0) Then
                                    ' A row whose quantity equals the remainder goes to the Else
                                    ' branch and takes all of it.
                                    If (LRPTDr_CO(StringTable.StringAt7097()) < LsRemQty) Then
                                        Lsqty = LRPTDr_CO(StringTable.StringAt7097())
                                        LsRemQty = LsRemQty - LRPTDr_CO(StringTable.StringAt7097())
                                    Else
                                        Lsqty = LsRemQty
                                        LsRemQty = 0
                                    End If
                                    ' The batch row itself is passed as c so WriteLotRecord can
                                    ' copy its extra fields. The item fields come from the outer
                                    ' reader.
                                    If (Lsqty > 0) Then WriteLotRecord(I1_Count, Lsqty, LsTransDt, LRPTDr_CO(StringTable.GetStringSlot2480()).ToString, LRPTDr_CO)
                                Else
                                    Exit While
                                End If
                            End While : Dim LRPTCon_CO As OleDb.OleDbConnection = Nothing : DataHelpers.CloseReader(LRPTCmd_CO, LRPTDr_CO, LRPTCon_CO)
                            ' Whatever the batch rows could not cover is written as one more
                            ' record with an empty name and no row reader. With 10 remaining and
                            ' rows of 4 and 3, that record gets 3.
                            If (LsRemQty > 0) Then WriteLotRecord(I1_Count, LsRemQty, LsTransDt, StringTable.EmptyText(), Nothing)
                            ' One step per item, however many batch records it produced.
                            ProgressBar1.Value += 1
                        End While
                        Dim LRPTCon_RD As OleDb.OleDbConnection = Nothing : DataHelpers.CloseReader(DataHelpers.Archiver.Command, DataHelpers.Archiver.Reader, LRPTCon_RD)
                    ElseIf (ChkGdLotDet.Checked = True) Then
                        DataHelpers.Archiver.Command = New OleDb.OleDbCommand(StringTable.LookupString23229(), DataHelpers.Archiver.connectionString)
                        DataHelpers.Archiver.Reader = DataHelpers.Archiver.Command.ExecuteReader
                        While DataHelpers.Archiver.Reader.Read
                            Lsqty = 0
                            LsRemQty = CDbl(DataHelpers.Archiver.Reader(StringTable.LookupString15248()))
                            ' The item summary is written first. Its returned id is the header
                            ' that every lot record below links to, and it is 0 when the item has
                            ' no positive balance or saving failed early.
                            Dim LueGsSeg As Integer = SaveStockRecord(LsTransDt, I1_Count)
                            If (LueGsSeg > 0) Then
                                Dim LsJvId As Integer = 0
                                Dim LRPTCmd_CO As New OleDb.OleDbCommand(StringTable.LookupString23233() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()) & StringTable.LookupString23234(), DataHelpers.Archiver.connectionString)
                                Dim LRPTDr_CO As OleDb.OleDbDataReader = LRPTCmd_CO.ExecuteReader
                                While LRPTDr_CO.Read
                                    If (LsRemQty > 0) Then
                                        ' Same split as the batch mode but on the setup quantity
                                        ' column. With 5 remaining and lot rows of 2 and 6, the
                                        ' lots get 2 and 3.
                                        If (LRPTDr_CO(StringTable.SetupQtyField()) < LsRemQty) Then
                                            Lsqty = LRPTDr_CO(StringTable.SetupQtyField())
                                            LsRemQty = LsRemQty - LRPTDr_CO(StringTable.SetupQtyField())
                                        Else
                                            Lsqty = LsRemQty
                                            LsRemQty = 0
                                        End If
                                        If (Lsqty > 0) Then
                                            Try
                                                ' Each lot gets a new id. It is then written in
                                                ' three commands: a link to the header LueGsSeg, the
                                                ' detail copied from the lot row, and the
                                                ' transaction date.
                                                LsJvId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.Text6931(), -1)
                                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.GetString8962() & LsJvId & StringTable.GetString1076() & LueGsSeg & StringTable.GetString8963(), False, True, StringTable.GetString1077() & LsJvId)
                                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.GetString8964() & LRPTDr_CO(StringTable.GetText3673()).ToString.Trim & StringTable.GetString8965() & LsTransDt & StringTable.GetString8966() & LRPTDr_CO(StringTable.CachedString784()) & StringTable.GetString8967() & LRPTDr_CO(StringTable.LotCodeField()).ToString.Trim & StringTable.GetString8968() & LRPTDr_CO(StringTable.LotRateField()) & StringTable.GetString8969() & LRPTDr_CO(StringTable.LookupString17274()).ToString.Trim & StringTable.GetString8970() & LRPTDr_CO(StringTable.Text6942()).ToString.Trim & StringTable.GetString8971() & Lsqty & StringTable.LookupString23235() & Lsqty & StringTable.GetString8974() & LRPTDr_CO(StringTable.Text6958()) & StringTable.GetString8975() & LRPTDr_CO(StringTable.GetString4654()) & StringTable.GetString8976() & LRPTDr_CO(StringTable.Text6952()) & StringTable.GetString8977() & LRPTDr_CO(StringTable.Text6955()) & StringTable.CachedText1460() & LsJvId, False, True, StringTable.EmptyText())
                                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.GetString8978() & LsTransDt & StringTable.CachedText1460() & LsJvId, False, True, StringTable.EmptyText())
                                            Catch ex As Exception
                                                ' A failed lot is reported and skipped, but its
                                                ' quantity has already been taken from LsRemQty, so
                                                ' it is not written again as leftover.
                                                MsgBox(Err.Description)
                                            End Try
                                        End If
                                    Else
                                        Exit While
                                    End If
                                End While : Dim LRPTCon_CO As OleDb.OleDbConnection = Nothing : DataHelpers.CloseReader(LRPTCmd_CO, LRPTDr_CO, LRPTCon_CO)
                                ' Leftover quantity becomes an extra lot record built from
                                ' item-level fields only when at least one lot row got an id.
                                ' Otherwise it stays only in the summary record.
                                If (LsRemQty > 0 And LsJvId > 0) Then
                                    Try
                                        LsJvId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.Text6931(), -1)
                                        DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.GetString8962() & LsJvId & StringTable.GetString1076() & LueGsSeg & StringTable.GetString8963(), False, True, StringTable.GetString1077() & LsJvId)
                                        DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LazyString21377() & LsTransDt & StringTable.StringAt20378() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()) & StringTable.GetString8969() & DataHelpers.Archiver.Reader(StringTable.CachedText6064()).ToString.Trim & StringTable.GetString8970() & DataHelpers.Archiver.Reader(StringTable.CachedText6064()).ToString.Trim & StringTable.GetString8971() & LsRemQty & StringTable.LookupString23235() & LsRemQty & StringTable.LookupString23236() & LsJvId, False, True, StringTable.EmptyText())
                                        DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.GetString8978() & LsTransDt & StringTable.CachedText1460() & LsJvId, False, True, StringTable.EmptyText())
                                    Catch ex As Exception
                                    End Try
                                End If
                            End If
                            ProgressBar1.Value += 1
                        End While
                        Dim LRPTCon_RD As OleDb.OleDbConnection = Nothing : DataHelpers.CloseReader(DataHelpers.Archiver.Command, DataHelpers.Archiver.Reader, LRPTCon_RD)
                    Else
                        DataHelpers.Archiver.Command = New OleDb.OleDbCommand(StringTable.LookupString23229(), DataHelpers.Archiver.connectionString)
                        DataHelpers.Archiver.Reader = DataHelpers.Archiver.Command.ExecuteReader
                        While DataHelpers.Archiver.Reader.Read
                            ' Summary mode: a per-item command runs against the current database
                            ' before the summary record is written, and the returned header id is
                            ' not needed.
                            DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LookupString23237() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()), False, True, StringTable.EmptyText())
                            SaveStockRecord(LsTransDt, I1_Count)
                            ProgressBar1.Value += 1
                        End While
                        Dim LRPTCon_RD As OleDb.OleDbConnection = Nothing : DataHelpers.CloseReader(DataHelpers.Archiver.Command, DataHelpers.Archiver.Reader, LRPTCon_RD)
                    End If
                Catch ex As Exception
                    ' Rethrown so the outer handler shows the error and the form is not closed.
                    Throw
                End Try
            End If
            ' Reached only when every selected step succeeded. Closing triggers FormClosing, which
            ' hands control back to the main form.
            btn_exit_Click(sender, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            ' Runs whether or not the goods step was selected or any step failed.
            DataHelpers.Archiver.Release(DataHelpers.Archiver)
        End Try
    End Sub

    Private Sub ChkClgoods_CheckedChanged(sender As Object, e As EventArgs) Handles ChkClgoods.CheckedChanged
        ' The price method panel and both detail options matter only for the goods step, so they
        ' are shown only while it is ticked.
        PnlPurcPrice.Visible = ChkClgoods.Checked
        ChkGdLotDet.Visible = ChkClgoods.Checked
        ChkGdBatchDet.Visible = ChkClgoods.Checked
    End Sub

    Private Sub ChckGdLotDet_KeyDown(sender As Object, e As KeyEventArgs) Handles ChkClgoods.KeyDown, chkClBalance.KeyDown, ChkGSetup.KeyDown, RdHighest.KeyDown, RdLatest.KeyDown, RdLowest.KeyDown, RdAverage.KeyDown, RdMaster.KeyDown
        ' Shared by the option checkboxes and radio buttons so the keyboard can move between them
        ' through DataHelpers.MoveFocusOnKey.
        DataHelpers.MoveFocusOnKey(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Adds to the current database each archived item it does not yet hold, using four commands,
    ''' and then recalculates that item's statistics. Items already present are left untouched. A
    ''' failure shows a message with a prefix and ends the loop, so later rows are not processed.
    ''' </summary>
    Public Function ProcessLots() As Boolean
        Try
            DataHelpers.Archiver.Command = New OleDb.OleDbCommand(StringTable.LookupString18742(), DataHelpers.Archiver.connectionString)
            DataHelpers.Archiver.Reader = DataHelpers.Archiver.Command.ExecuteReader
            While DataHelpers.Archiver.Reader.Read
                ' A scalar of 0 for the item id is what makes the row count as missing.
                If (DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.LookupString23238() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()), True) = 0) Then
                    DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LookupString23239() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()) & StringTable.QueryEnd(), False, True, StringTable.EmptyText())
                    ' Apostrophes in the code and name text are doubled so the values fit inside
                    ' single-quoted SQL literals.
                    DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.InsertItemQuery() & DataHelpers.Archiver.Reader(StringTable.CachedText6064()) & StringTable.InsertItemValues() & DataHelpers.Archiver.Reader(StringTable.ItemCodeField()).ToString.Replace("'", "''") & StringTable.GetString1094() & StringTable.LookupString23240() & DataHelpers.Archiver.Reader(StringTable.ItemNameField()).ToString.Replace("'", "''") & StringTable.GetString1094() & StringTable.LookupString23241() & DataHelpers.Archiver.Reader(StringTable.CachedStringAt18891()) & StringTable.LookupString23242() & DataHelpers.Archiver.Reader(StringTable.CachedStringAt18890()) & StringTable.GetString1076() & StringTable.LookupString23243() & DataHelpers.Archiver.Reader(StringTable.UnitField()) & StringTable.LookupString23244() & DataHelpers.Archiver.Reader(StringTable.LookupString15361()) & StringTable.GetString1046() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()), True, True, StringTable.EmptyText())
                    DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.InsertRateQuery() & DataHelpers.Archiver.Reader(StringTable.GetString9046()) & StringTable.StringEntry10958() & DataHelpers.Archiver.Reader(StringTable.Text19309()).ToString.Replace("'", "''") & StringTable.LookupString23245() & DataHelpers.Archiver.Reader(StringTable.LookupString18745()) & StringTable.LookupString23246() & DataHelpers.Archiver.Reader(StringTable.GetStringSlot2502()) & StringTable.LookupString15349() & DataHelpers.Archiver.Reader(StringTable.CachedString14895()) & StringTable.LookupString15350() & DataHelpers.Archiver.Reader(StringTable.CachedString14896()) & StringTable.GetString1046() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()), False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LookupString23247() & DataHelpers.Archiver.Reader(StringTable.StringAt22941()) & StringTable.LookupString23248() & DataHelpers.Archiver.Reader(StringTable.StringAt22944()) & StringTable.LookupString23249() & DataHelpers.Archiver.Reader(StringTable.StringAt22947()) & StringTable.LookupString23250() & DataHelpers.Archiver.Reader(StringTable.StringAt22950()) & StringTable.LookupString23251() & DataHelpers.Archiver.Reader(StringTable.StringAt22953()) & StringTable.LookupString23252() & DataHelpers.Archiver.Reader(StringTable.StringAt22956()) & StringTable.LookupString23253() & DataHelpers.Archiver.Reader(StringTable.StringAt22959()) & StringTable.LookupString23254() & DataHelpers.Archiver.Reader(StringTable.StringAt22962()) & StringTable.LookupString23255() & DataHelpers.Archiver.Reader(StringTable.StringAt22965()) & StringTable.LookupString23256() & DataHelpers.Archiver.Reader(StringTable.StringAt22968()) & StringTable.GetString1121() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()), False, True, StringTable.EmptyText())
                    ' Runs only after all four commands for the new item have succeeded.
                    ImportModule.RecalculateStatistics(CInt(DataHelpers.Archiver.Reader(StringTable.ItemIdField())))
                End If
            End While
            Dim LRPTCon As OleDb.OleDbConnection = Nothing : DataHelpers.CloseReader(DataHelpers.Archiver.Command, DataHelpers.Archiver.Reader, LRPTCon)
        Catch ex As Exception
            MsgBox(StringTable.LookupString23257() & Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Reads the current row of Archiver.Reader, so it must be called while that reader is
    ''' positioned on an item. It writes the item's balance, rate and value. When the balance is
    ''' positive, it also creates a stock header record and returns its id; otherwise it returns 0.
    ''' </summary>
    Public Function SaveStockRecord(LsTransDt As String, t As Integer) As Integer
        Dim t4 As Integer = 0
        Try
            ' Balance is the sum of seven columns minus the sum of six others. If the seven total
            ' 120 and the six total 45, the balance is 75.
            Dim Nb_q_b As Double = (DataHelpers.Archiver.Reader(StringTable.CachedString14889()) + DataHelpers.Archiver.Reader(StringTable.GetString14551()) + DataHelpers.Archiver.Reader(StringTable.ResourceString14252()) + DataHelpers.Archiver.Reader(StringTable.ResourceString14373()) + DataHelpers.Archiver.Reader(StringTable.ResourceString14376()) + DataHelpers.Archiver.Reader(StringTable.ResourceString14281()) + DataHelpers.Archiver.Reader(StringTable.ResourceString14379())) - (DataHelpers.Archiver.Reader(StringTable.CachedText1276()) + DataHelpers.Archiver.Reader(StringTable.ResourceString14251()) + DataHelpers.Archiver.Reader(StringTable.ResourceString14375()) + DataHelpers.Archiver.Reader(StringTable.ResourceString14377()) + DataHelpers.Archiver.Reader(StringTable.ResourceString14378()) + DataHelpers.Archiver.Reader(StringTable.ResourceString14380()))
            ' Starting rate from the item row. VPurcPrice may replace it through its ByRef
            ' argument.
            Dim Nb_Values As Double = DataHelpers.Archiver.Reader(StringTable.CachedStringAt18891())
            Dim N_q_b As Double = 0
            ' Every method code from 0 to 5 passes this test. VPurcPrice gets column 18890 as its
            ' starting value and this same rate column as its fallback.
            If (t < 6) Then
                VPurcPrice(t, DataHelpers.Archiver.Reader(StringTable.ItemIdField()), Nb_Values, DataHelpers.Archiver.Reader(StringTable.CachedStringAt18890()), DataHelpers.Archiver.Reader(StringTable.CachedStringAt18891()))
            End If
            ' With a balance of 75 and a rate of 12.5, the value is 937.5. Math.Round's default
            ' rounds exact midpoints to even.
            N_q_b = Math.Round(Nb_q_b * Nb_Values, 2)
            ' The item is updated and its statistics recalculated for every item, including those
            ' with zero or negative balance.
            DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LookupString23258() & Nb_q_b & StringTable.LookupString23259() & Nb_Values & StringTable.LookupString23260() & N_q_b & StringTable.GetString1046() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()), True, True, StringTable.EmptyText()) : ImportModule.RecalculateStatistics(CInt(DataHelpers.Archiver.Reader(StringTable.ItemIdField())))
            If Nb_q_b > 0 Then
                ' The id is taken before the header is written, so a failure after this point
                ' still returns the id and the caller will link lots to it.
                t4 = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.CachedText6042(), -1)
                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LookupString23261() & t4 & StringTable.QueryEnd(), True, True, StringTable.EmptyText())

                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LookupString23262() & DataHelpers.Archiver.Reader(StringTable.GroupIdField()) & StringTable.LookupString23263() & DataHelpers.Archiver.Reader(StringTable.CachedText6064()) & StringTable.ValueSeparator() & DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.LookupString15184() & DataHelpers.Archiver.Reader(StringTable.GroupIdField()), True) & StringTable.GetString1094() & StringTable.LookupString23264() & Nb_q_b & StringTable.LookupString23265() & Nb_Values & StringTable.LookupString23266() & N_q_b & StringTable.LookupString23267() & DataHelpers.Archiver.Reader(StringTable.UnitField()) & StringTable.LookupString23268() & DataHelpers.Archiver.Reader(StringTable.GetStringSlot2502()) & StringTable.GetString5772() & StringTable.LookupString23269() & BalanceTools.Choice09 & StringTable.PathJoinText() & DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7718() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()), True) & StringTable.GetString1094() & StringTable.GetStringSlot2434() & BalanceTools.Choice87 & StringTable.LookupString23270() & LsTransDt & StringTable.LookupString23271() & t4, False, True, StringTable.EmptyText())

                ' The ten extra values are written and adjusted only when the option entry matches
                ' a fixed table string.
                If (ImportModule.RecordValues(ImportModule.OptionIndex) = StringTable.GetString1018()) Then
                    ' The order of these ten columns matches the ten placeholders of the command
                    ' below and the array handed to SaveAdjustedValues.
                    Dim LssBarcode() As Double = {DataHelpers.Archiver.Reader(StringTable.StringAt22941()), DataHelpers.Archiver.Reader(StringTable.StringAt22944()), DataHelpers.Archiver.Reader(StringTable.StringAt22947()), DataHelpers.Archiver.Reader(StringTable.StringAt22950()), DataHelpers.Archiver.Reader(StringTable.StringAt22953()), DataHelpers.Archiver.Reader(StringTable.StringAt22956()), DataHelpers.Archiver.Reader(StringTable.StringAt22959()), DataHelpers.Archiver.Reader(StringTable.StringAt22962()), DataHelpers.Archiver.Reader(StringTable.StringAt22965()), DataHelpers.Archiver.Reader(StringTable.StringAt22968())}
                    DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LocalizedText7765() & LssBarcode(0) & StringTable.LocalizedText7766() & LssBarcode(1) & StringTable.LocalizedText7767() & LssBarcode(2) & StringTable.LocalizedText7768() & LssBarcode(3) & StringTable.LocalizedText7769() & LssBarcode(4) & StringTable.LocalizedText7770() & LssBarcode(5) & StringTable.LocalizedText7771() & LssBarcode(6) & StringTable.LocalizedText7772() & LssBarcode(7) & StringTable.LocalizedText7773() & LssBarcode(8) & StringTable.LocalizedText7774() & LssBarcode(9) & StringTable.GetString1121() & t4, True, True, StringTable.EmptyText())
                    ImportModule.SaveAdjustedValues(CInt(DataHelpers.Archiver.Reader(StringTable.ItemIdField())), LssBarcode, BalanceTools.Choice11, StringTable.ResourceString14382())
                End If
            End If
        Catch ex As Exception
            MsgBox(StringTable.LookupString23272() & Err.Description)
        End Try
        SaveStockRecord = t4
    End Function

    ''' <summary>
    ''' Returns a rate for item cb_q_db from its archive rows filtered by Choice09, using method t.
    ''' The result is also stored in N_value. If0 is the starting value, and If1 is used for code 5
    ''' and any unlisted code. When no row qualifies, the result stays If0. A failure shows a
    ''' message, and N_value keeps its old value if the failure comes before it is set.
    ''' </summary>
    Private Function VPurcPrice(t As Integer, cb_q_db As Integer, ByRef N_value As Double,
                                If0 As Double, If1 As Double)
        Dim t_value As Double = 0
        Try
            Dim t_total As Double
            Dim t_qty As Double = 0
            t_total = 0
            t_value = If0
            Dim t1_cmd_db As New OleDb.OleDbCommand(StringTable.StringAt22903() & cb_q_db & StringTable.StringAt22904() & BalanceTools.Choice09 & StringTable.CachedText1495(), DataHelpers.Archiver.connectionString)
            Dim t1_rd_db As OleDb.OleDbDataReader = t1_cmd_db.ExecuteReader
            Dim cb_lot_name As String = ""
            While t1_rd_db.Read
                cb_lot_name = StringTable.EmptyText()
                ' Rows with a link value of 0 or less skip the name lookup. Rows whose looked-up
                ' name equals the fixed table string are excluded from every method.
                If (t1_rd_db(StringTable.CachedText1273()) > 0) Then cb_lot_name = DataHelpers.GetScalar(DataHelpers.Archiver.connectionString, StringTable.StringAt22905() & t1_rd_db(StringTable.CachedText1273()), True)
                If (cb_lot_name <> StringTable.GetString1018()) Then
                    Select Case t
                        ' Average: quantity-weighted. Rows of 10 at 5 and 30 at 7 give 260 / 40 =
                        ' 6.5.
                        Case 1
                            t_qty += t1_rd_db(StringTable.GetStringSlot2452())
                            t_total += t1_rd_db(StringTable.GetStringSlot2452()) * t1_rd_db(StringTable.CachedText6073())
                        Case 2
                            ' Lowest: starts from If0 when that is positive, otherwise from the
                            ' first row's rate. With If0 0 and rates 8, 6 and 9, the result is 6.
                            If (t_value > 0) Then
                                t_value = Math.Min(t_value, CDbl(t1_rd_db(StringTable.CachedText6073())))
                            Else
                                t_value = t1_rd_db(StringTable.CachedText6073())
                            End If
                        Case 3
                            ' Highest: the maximum of If0 and all row rates. WriteLotRecord passes
                            ' 0 as If0, so only the row rates count there.
                            t_value = Math.Max(t_value, CDbl(t1_rd_db(StringTable.CachedText6073())))
                        Case 4
                            ' Latest: the last qualifying row in reader order wins.
                            t_value = t1_rd_db(StringTable.CachedText6073())
                        Case Else
                            t_value = If1
                    End Select
                End If
            End While
            Dim c_s As OleDb.OleDbConnection = Nothing
            DataHelpers.CloseReader(t1_cmd_db, t1_rd_db, c_s)
            If (t = 1) Then
                ' Without any quantity the average is not computed and the result stays If0, which
                ' also avoids dividing by zero.
                If (t_qty > 0) Then t_value = Math.Round(t_total / t_qty, 2)
            End If
            N_value = t_value
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        VPurcPrice = t_value
    End Function

    ''' <summary>
    ''' Writes one lot or batch record for the item on the current Archiver.Reader row. The quantity
    ''' is N_qty, and the rate is repriced by method t. Row c, when given, supplies extra fields. It
    ''' returns True on every path, failure included, after showing a message when a step fails.
    ''' </summary>
    Public Function WriteLotRecord(t As Integer, N_qty As Double, N_date As String, N_tName As String, Optional c As OleDb.OleDbDataReader = Nothing) As Boolean
        Try
            Dim Nb_q As Double = 0
            Dim N_q As Double = 0
            Nb_q = DataHelpers.Archiver.Reader(StringTable.CachedString14895())
            ' Nb_q is passed both ByRef and as If1. If1 keeps the column rate, which is therefore
            ' the result for codes 0 and 5, while If0 is 0.
            VPurcPrice(t, DataHelpers.Archiver.Reader(StringTable.ItemIdField()), Nb_q, 0, Nb_q)
            ' For example, a quantity of 3 at a rate of 6.5 gives a value of 19.5.
            N_q = Math.Round(N_qty * Nb_q, 2)
            Dim Jv_id As Integer = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.CachedText6042(), -1)
            DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LookupString23273() & Jv_id & StringTable.QueryEnd(), True, True, StringTable.EmptyText())
            DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LookupString23274() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()) & StringTable.LookupString23275() & DataHelpers.Archiver.Reader(StringTable.LookupString18744()) & StringTable.LookupString23276() & N_qty & StringTable.GetString1076() & StringTable.LookupString23277() & Nb_q & StringTable.LookupString23266() & N_q & StringTable.LookupString23278() & StringTable.LookupString23279() & DataHelpers.Archiver.Reader(StringTable.GetStringSlot2502()) & StringTable.GetString5772() & StringTable.LookupString23280() & StringTable.LotPathText() & BalanceTools.Choice09 & StringTable.LookupString23281() & BalanceTools.Choice87 & StringTable.LookupString23282() & StringTable.LookupString23283() & N_date & StringTable.LookupString23284() & DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7718() & DataHelpers.Archiver.Reader(StringTable.ItemIdField()), True) & StringTable.LookupString23285() & StringTable.LookupString23286() & DataHelpers.Archiver.Reader(StringTable.LookupString18747()) & StringTable.LookupString23287() & N_qty & StringTable.EmptyText() & StringTable.GetString1100() & Jv_id, False, True, StringTable.EmptyText())
            DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LocalizedText7765() & DataHelpers.Archiver.Reader(StringTable.StringAt22941()) & StringTable.LocalizedText7766() & DataHelpers.Archiver.Reader(StringTable.StringAt22944()) & StringTable.LocalizedText7767() & DataHelpers.Archiver.Reader(StringTable.StringAt22947()) & StringTable.LocalizedText7768() & DataHelpers.Archiver.Reader(StringTable.StringAt22950()) & StringTable.LocalizedText7769() & DataHelpers.Archiver.Reader(StringTable.StringAt22953()) & StringTable.LocalizedText7770() & DataHelpers.Archiver.Reader(StringTable.StringAt22956()) & StringTable.LocalizedText7771() & DataHelpers.Archiver.Reader(StringTable.StringAt22959()) & StringTable.LocalizedText7772() & DataHelpers.Archiver.Reader(StringTable.StringAt22962()) & StringTable.LocalizedText7773() & DataHelpers.Archiver.Reader(StringTable.StringAt22965()) & StringTable.LocalizedText7774() & DataHelpers.Archiver.Reader(StringTable.StringAt22968()) & StringTable.GetString1121() & Jv_id, False, True, StringTable.EmptyText())
            ' N_tName is the batch row's name, or empty for a leftover record.
            DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LocalizedText7736() & N_tName & StringTable.GetString1107() & Jv_id, False, True, StringTable.EmptyText())
            ' These updates need row c. For a leftover record c is Nothing, the access throws, and
            ' these updates are skipped without stopping the rest.
            Try
                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LocalizedText7738() & c(StringTable.StringAt7100()) & StringTable.GetString1107() & Jv_id, False, True, StringTable.EmptyText())
            Catch ex As Exception
            End Try
            Try
                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LocalizedText7795() & c(StringTable.StringAt7105()).ToString.Trim & StringTable.LookupString23288() & c(StringTable.StringAt7108()).ToString.Trim & StringTable.GetString1107() & Jv_id, False, True, StringTable.EmptyText())
                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LocalizedText7779() & c(StringTable.GetCachedString7819()).ToString.Trim & StringTable.LocalizedText7780() & c(StringTable.GetCachedString7820()).ToString.Trim & StringTable.LocalizedText7781() & c(StringTable.GetCachedString7843()).ToString.Trim & StringTable.LocalizedText7782() & c(StringTable.GetCachedString7844()).ToString.Trim & StringTable.LocalizedText7783() & c(StringTable.GetCachedString7845()).ToString.Trim & StringTable.LocalizedText7784() & c(StringTable.GetCachedString7846()).ToString.Trim & StringTable.LocalizedText7785() & c(StringTable.GetCachedString7847()).ToString.Trim & StringTable.LocalizedText7786() & c(StringTable.GetCachedString7848()).ToString.Trim & StringTable.LocalizedText7787() & c(StringTable.GetCachedString7849()) & StringTable.LocalizedText7788() & c(StringTable.GetCachedString7850()) & StringTable.LocalizedText7789() & c(StringTable.GetCachedString7851()) & StringTable.LocalizedText7790() & c(StringTable.GetCachedString7852()) & StringTable.GetString1100() & Jv_id, False, True, StringTable.EmptyText())
            Catch ex As Exception
            End Try
            ' Adjusts the item by the quantity just written, using Choice11 and Choice09 and a
            ' fixed mode of 3.
            ImportModule.ApplyAdjustment(CInt(DataHelpers.Archiver.Reader(StringTable.ItemIdField())), N_qty, BalanceTools.Choice11, BalanceTools.Choice09, 3)
            If (ImportModule.RecordValues(ImportModule.OptionIndex) = StringTable.GetString1018()) Then
                Dim LssBarcode() As Double = {DataHelpers.Archiver.Reader(StringTable.StringAt22941()), DataHelpers.Archiver.Reader(StringTable.StringAt22944()), DataHelpers.Archiver.Reader(StringTable.StringAt22947()), DataHelpers.Archiver.Reader(StringTable.StringAt22950()), DataHelpers.Archiver.Reader(StringTable.StringAt22953()), DataHelpers.Archiver.Reader(StringTable.StringAt22956()), DataHelpers.Archiver.Reader(StringTable.StringAt22959()), DataHelpers.Archiver.Reader(StringTable.StringAt22962()), DataHelpers.Archiver.Reader(StringTable.StringAt22965()), DataHelpers.Archiver.Reader(StringTable.StringAt22968())}
                ImportModule.SaveAdjustedValues(CInt(DataHelpers.Archiver.Reader(StringTable.ItemIdField())), LssBarcode, BalanceTools.Choice11, StringTable.ResourceString14382())
            End If
        Catch ex As Exception
            MsgBox(StringTable.LookupString23289() & Err.Description)
        End Try
        WriteLotRecord = True
    End Function
    Private Sub ChkGdLotDet_CheckedChanged(sender As Object, e As EventArgs) Handles ChkGdLotDet.CheckedChanged
        ' Ticking one detail mode clears the other. Both may be unchecked, which selects the
        ' summary mode.
        If (ChkGdLotDet.Checked = True) Then ChkGdBatchDet.Checked = False
    End Sub
    Private Sub ChkGdBatchDet_CheckedChanged(sender As Object, e As EventArgs) Handles ChkGdBatchDet.CheckedChanged
        If (ChkGdBatchDet.Checked = True) Then ChkGdLotDet.Checked = False
    End Sub
End Class
End Namespace
