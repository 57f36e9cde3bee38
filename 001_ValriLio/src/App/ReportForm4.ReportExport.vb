Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports the grid rows according to CurrentMode. One branch handles
    ''' CachedText1437/CachedString700, one handles AltModeText, and one handles
    ''' StringEntry10868/CachedText6210. Each row runs in its own Try, so a row that throws is
    ''' skipped and left out of the final count. Only
    ''' errors outside those blocks reach the outer Catch.
    ''' </summary>
    Private Sub ExportReport(sender As Object, e As EventArgs)
        ' Everything below sits in one outer Try. An exception that escapes the inner row,
        ' replacement and recount blocks jumps to the Catch at the end, which closes the progress
        ' dialog and shows Err.Description. On that path the count message is not shown and
        ' ReturnToParent is not called, so the form stays open.
        Try
            Dim CoDoneNot As Integer = 0
            ' In the third branch the first Try of each row has an empty Catch, so a failure there
            ' is not counted. Only a failure while filling ValPa_Ar, inside ProcessRecord or while
            ' recording STn adds one. With 10 rows and 2 such failures the closing message reports
            ' 8.
            Dim CoFailed As Integer = 0
            ' VB array bounds are upper bounds, so this array has ColumnCount + 1 slots, indexes 0
            ' to ColumnCount. Every ColumnSlot or ColumnKey index used below must fall in that
            ' range, or the assignment throws and the row counts as failed. The one array is
            ' refilled for each row and passed to the per-row routine, so a slot that a branch
            ' does not assign keeps what it held before (Nothing at first).
            Dim ValPa_Ar(Me.DgvList.ColumnCount) As Object
            ' Maximum is one unit per grid row and Step is 1. Each loop below calls StepProgress
            ' once per row, outside the row's Try, so failed rows move the bar too. With 0 rows no
            ' loop body runs and the bar stays at 0.
            Forms2.MainForm.ProgressDialog.ProgressBar.Maximum = Me.DgvList.RowCount
            Forms2.MainForm.ProgressDialog.ProgressBar.Value = 0
            Forms2.MainForm.ProgressDialog.ProgressBar.Step = 1
            Forms2.MainForm.ProgressDialog.BeginProgress(StringTable.DefaultText)
            ' If CurrentMode matches none of the three branches, no row is processed and the bar
            ' never moves. The closing message then reports RowCount with no failures subtracted.
            ' Or evaluates both comparisons, which here have no side effects.
            If Me.CurrentMode = StringTable.CachedText1437 Or Me.CurrentMode = StringTable.CachedString700 Then
                ' AnewFind starts as Nothing and is handed to ReadRows together with the first
                ' endpoint's path. Every row of this branch then passes to GenerateReport whatever
                ' AnewFind holds after that call.
                Dim AnewFind As ArrayList = Nothing
                ' Endpoints is loaded only while it is still Nothing. The argument is two
                ' characters of InfoTextBox.Text starting at position 211, trimmed and passed
                ' through Val: ' 7' gives 7, and text shorter than 211 characters gives an empty
                ' piece and so 0. This branch loads through LoadSecondaryEndpoint and the third
                ' through LoadEndpoints; whichever runs first leaves Endpoints set, and the other
                ' load is then skipped.
                If IsNothing(Me.Endpoints) = True Then
                    Call LoadSecondaryEndpoint(Val(Mid(Me.InfoTextBox.Text, 211, 2).Trim))
                End If
                ' The path is DataHelpers.DataPath, GetString1043 and Endpoints(0) joined with no
                ' separator added here. This line is outside the row Trys, so an Endpoints without
                ' element 0 throws straight into the outer Catch before any row is read.
                Call ReadRows(DataHelpers.DataPath & StringTable.GetString1043 & Me.Endpoints(0), AnewFind)
                ' Replacement needs both the ticked checkbox and a Yes. DefaultButton2 makes No
                ' the default button, so pressing Enter keeps the existing data. After a No the
                ' rows are still imported, on top of what is already there.
                If Me.ReplaceCheckBox.Checked Then
                    ' IIf evaluates both of its choices before picking one, which does no harm
                    ' here because both are plain values. Mode CachedText1437 shows GetString847
                    ' and mode CachedString700 shows GetString838.
                    If MsgBox(StringTable.StringEntry11087 & IIf(Me.CurrentMode = StringTable.CachedText1437, StringTable.GetString847, StringTable.GetString838) & StringTable.StringEntry11088, vbYesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                        ' Both statements run on ConnectionHolder.Connection before any row is
                        ' written, with the suffix picked by mode. CachedString700 pairs with
                        ' Choice29, and CachedText1437 (shown GetString847 above) pairs with
                        ' Choice38. A failure in either goes to the outer Catch and stops the
                        ' export with no row imported; a statement that already ran is not undone
                        ' here.
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.StringEntry11089 & IIf(Me.CurrentMode = StringTable.CachedString700, BalanceTools.Choice29, BalanceTools.Choice38), False, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.StringEntry11090 & IIf(Me.CurrentMode = StringTable.CachedString700, BalanceTools.Choice29, BalanceTools.Choice38), False, True, StringTable.DefaultText)
                    End If
                End If
                ' The loop runs from 0 to RowCount - 1. Each cell is fetched by column name with
                ' DgvList.Item(name, row), and a name that is not a grid column throws, so the row
                ' is left out.
                For CoDoneNot = 0 To Me.DgvList.RowCount - 1
                    Try
                        ' This branch copies the raw cell objects with no Val or other conversion.
                        ' Empty cells therefore reach GenerateReport as whatever the grid holds
                        ' for them.
                        ValPa_Ar(ColumnSlot01) = Me.DgvList.Item(StringTable.StringEntry11011, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyB) = Me.DgvList.Item(StringTable.GetString3815, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyC) = Me.DgvList.Item(StringTable.GetStringSlot2616, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyD) = Me.DgvList.Item(StringTable.StringEntry11013, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyE) = Me.DgvList.Item(StringTable.StringEntry11014, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyF) = Me.DgvList.Item(StringTable.StringEntry11017, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyG) = Me.DgvList.Item(StringTable.StringEntry11019, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyH) = Me.DgvList.Item(StringTable.ColumnCaption, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyI) = Me.DgvList.Item(StringTable.StringEntry11021, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyJ) = Me.DgvList.Item(StringTable.GetStringSlot2417, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyK) = Me.DgvList.Item(StringTable.StringEntry11022, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyL) = Me.DgvList.Item(StringTable.StringEntry11024, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyM) = Me.DgvList.Item(StringTable.StringEntry11025, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyN) = Me.DgvList.Item(StringTable.StringEntry11027, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyO) = Me.DgvList.Item(StringTable.StringEntry11029, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyP) = Me.DgvList.Item(StringTable.StringEntry11015, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyQ) = Me.DgvList.Item(StringTable.StringEntry11031, CoDoneNot).Value
                        ValPa_Ar(ColumnKeyR) = Me.DgvList.Item(StringTable.StringEntry11033, CoDoneNot).Value
                        ' GenerateReport gets the same ValPa_Ar instance for every row, together
                        ' with the AnewFind list read from the first endpoint.
                        Call Me.GenerateReport(ValPa_Ar, AnewFind)
                    Catch ex As Exception
                        ' The exception object is discarded. Nothing records which row failed or
                        ' why, only how many.
                        CoFailed += 1
                    End Try
                    Forms2.MainForm.ProgressDialog.StepProgress()
                Next CoDoneNot
            ElseIf Me.CurrentMode = StringTable.AltModeText Then
                ' This branch has no Endpoints load or ReadRows step and works from the grid
                ' alone.
                If Me.ReplaceCheckBox.Checked Then
                    ' After a Yes, three statements run in order. The first two use
                    ' ConnectionHolder.Connection and the third uses
                    ' ConnectionHolder2.connectionString, so this branch touches both stores. A
                    ' failure in any of them reaches the outer Catch before any row is imported,
                    ' and statements that already ran are not undone here.
                    If MsgBox(StringTable.StringEntry11091, vbYesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.StringEntry11092, False, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.StringEntry11093, False, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry11094, False, True, StringTable.DefaultText)
                    End If
                End If
                For CoDoneNot = 0 To Me.DgvList.RowCount - 1
                    Try
                        ' Text-like cells are copied as they are, while ColumnSlot22 to
                        ' ColumnSlot25 go through Val.
                        ValPa_Ar(ColumnSlot01) = Me.DgvList.Item(StringTable.CachedText1355, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot19) = Me.DgvList.Item(StringTable.GetString9046, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot20) = Me.DgvList.Item(StringTable.CachedText6064, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot21) = Me.DgvList.Item(StringTable.StringEntry11050, CoDoneNot).Value
                        ' Val reads the leading number in the cell's text and stops at the first
                        ' character it cannot use. It accepts only a period as the decimal point,
                        ' whatever the culture: '12.50' gives 12.5, '12,50' gives 12, and text
                        ' with no leading digits gives 0. The result is a Double.
                        ValPa_Ar(ColumnSlot22) = Val(Me.DgvList.Item(StringTable.StringEntry11064, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot23) = Val(Me.DgvList.Item(StringTable.StringEntry11065, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot24) = Val(Me.DgvList.Item(StringTable.StringEntry11066, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot25) = Val(Me.DgvList.Item(StringTable.StringEntry11067, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot26) = Me.DgvList.Item(StringTable.StringEntry11049, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot27) = Me.DgvList.Item(StringTable.StringEntry11069, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot28) = Me.DgvList.Item(StringTable.StringEntry11071, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot29) = Me.DgvList.Item(StringTable.StringEntry11073, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot30) = Me.DgvList.Item(StringTable.StringEntry11075, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot31) = Me.DgvList.Item(StringTable.StringEntry11076, CoDoneNot).Value
                        ' ImportRow receives only the filled array; unlike the other two routines
                        ' it gets no endpoint list.
                        Call Me.ImportRow(ValPa_Ar)
                    Catch ex As Exception
                        CoFailed += 1
                    End Try
                    Forms2.MainForm.ProgressDialog.StepProgress()
                Next CoDoneNot
            ElseIf Me.CurrentMode = StringTable.StringEntry10868 Or Me.CurrentMode = StringTable.CachedText6210 Then
                ' Mr_Na stays True unless the user confirms the replacement below. While it is
                ' True, each new grid key gets its own header lookup and amount pass in the row
                ' loop; once False, that pass is skipped for every row. Mr_Na is also handed to
                ' every WriteRecord call in the recount.
                Dim Mr_Na As Boolean = True
                ' ChStock holds each distinct GetText3673 cell value already handled, so the
                ' lookup runs once per key even when many rows share it. ArrayList.IndexOf matches
                ' with Object.Equals, so the integer 5 and the string '5' count as different keys.
                Dim ChStock As New ArrayList
                ' ChStockDt holds each distinct STn recorded after a successful ProcessRecord, in
                ' first-seen order. Text_T is built from it and spliced into the recount query.
                Dim ChStockDt As New ArrayList
                ' While Text_T still trims to its starting value, a number is appended with no
                ' separator; after that each number is preceded by GetString1076. So STn values 5,
                ' 9 and 5 give 5, GetString1076, 9, because the repeat is filtered through
                ' ChStockDt.
                Dim Text_T As String = StringTable.DefaultText
                ' STn is declared once for the whole loop and changes only when a new key is
                ' looked up. A row whose key was already seen, or any row while Mr_Na is False,
                ' passes ProcessRecord the value left by the last lookup, which is 0 if none ran.
                Dim STn As Integer = 0
                ' The three lists start as Nothing. Each is handed to ReadRows with one endpoint,
                ' and all three go to ProcessRecord for every row.
                Dim SrvStock As ArrayList = Nothing
                Dim SrvStockJu As ArrayList = Nothing, SrvStockRy As ArrayList = Nothing
                ' This is the same lazy load as in the first branch, but through LoadEndpoints.
                ' This branch reads indexes 0, 1 and 2, so Endpoints needs at least three
                ' elements; otherwise a ReadRows line throws into the outer Catch before any row
                ' is processed.
                If IsNothing(Me.Endpoints) = True Then
                    Call LoadEndpoints(Val(Mid(Me.InfoTextBox.Text, 211, 2).Trim))
                End If
                Call ReadRows(DataHelpers.DataPath & StringTable.GetString1043 & Me.Endpoints(0), SrvStock)
                Call ReadRows(DataHelpers.DataPath & StringTable.GetString1043 & Me.Endpoints(1), SrvStockJu)
                Call ReadRows(DataHelpers.DataPath & StringTable.GetString1043 & Me.Endpoints(2), SrvStockRy)

                ' The replacement pass sits in a Try with an empty Catch. Any failure here, in the
                ' prompt, a reader or a write, is swallowed, and the row loop still runs
                ' afterwards.
                If Me.ReplaceCheckBox.Checked Then
                    Try
                        If MsgBox(StringTable.StringEntry11095, vbYesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                            ' This is set before any database call, so the per-row pass in the
                            ' loop below is skipped even if this pass fails halfway.
                            Mr_Na = False
                            ' The two modes run mirror-image passes. Here CachedString784 is
                            ' written with Choice13, StringAt6489 with BackupPrefix, and the
                            ' ledger lines with BackupPrefix. The CachedText6210 pass swaps the
                            ' two header roles and puts its ledger lines on the Choice13 side,
                            ' adding BackupPrefix ones when GetStringSlot2388 is 2.
                            If Me.CurrentMode = StringTable.StringEntry10868 Then
                                DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.StringEntry11096, DataHelpers.ConnectionHolder2.connectionString)
                                DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                                Try
                                Do While DataHelpers.ConnectionHolder2.Reader.Read
                                    ' The mode value is read again for every header. When it
                                    ' equals GetString1018, a header produces just two lines, both
                                    ' carrying CachedString732. Otherwise CachedString784 still
                                    ' takes CachedString732, StringAt6489 takes GetStringSlot2501
                                    ' plus DecodedText3294, and further lines go to fixed ledger
                                    ' accounts.
                                    If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018 Then
                                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                    Else
                                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                        ' Reader values are Objects, so this + is resolved at run
                                        ' time on their actual types. Two numeric columns add, so
                                        ' 100 and 15 give 115.
                                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2501) + DataHelpers.ConnectionHolder2.Reader(StringTable.DecodedText3294))
                                        ' CachedText1315 = 2 writes one ledger line, AmountField1
                                        ' to LedgerAccount1. Any other value writes two lines,
                                        ' AmountField2 to LedgerAccount2 and AmountField3 to
                                        ' LedgerAccount3. The GetStringSlot2476 line to
                                        ' LedgerAccount4 is written in both cases.
                                        If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                            BalanceTools.WriteAmountLine(ImportModule.LedgerAccount1, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField1))
                                        Else
                                            BalanceTools.WriteAmountLine(ImportModule.LedgerAccount2, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField2))
                                            BalanceTools.WriteAmountLine(ImportModule.LedgerAccount3, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField3))
                                        End If
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount4, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2476))
                                    End If
                                    ' For each header a second command selects its detail rows.
                                    ' The query is DetailQueryPrefix, Choice81 and StringAt7263
                                    ' with the header's IdField value appended as is. This detail
                                    ' reader is opened while the header reader is still open.
                                    Dim B_ob As New OleDb.OleDbCommand(StringTable.DetailQueryPrefix & BalanceTools.Choice81 & StringTable.StringAt7263 & DataHelpers.ConnectionHolder2.Reader(StringTable.IdField), DataHelpers.ConnectionHolder2.connectionString)
                                    Dim B_obS As OleDb.OleDbDataReader = B_ob.ExecuteReader
                                    Try
                                    Do While B_obS.Read
                                        ' Every detail row goes to ApplyAdjustment with Choice12,
                                        ' the same marker as the amount lines of this pass. The
                                        ' recount later uses Choice11.
                                        ImportModule.ApplyAdjustment(B_obS(StringTable.GetStringSlot2440), B_obS(StringTable.GetStringSlot2452), BalanceTools.Choice12, B_obS(StringTable.AdjustTypeField), Nothing)
                                    Loop
                                    Finally
                                    ' The Finally closes this detail command and reader even when
                                    ' ApplyAdjustment throws. The exception then passes through
                                    ' the header Finally to the empty Catch, so one failing detail
                                    ' row ends the whole pass, not just its header.
                                    DataHelpers.CloseReader(B_ob, B_obS, Nothing)
                                    End Try
                                Loop
                                Finally
                                ' This closes the header command and reader held in
                                ' ConnectionHolder2 before those shared fields are reused by later
                                ' queries.
                                DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                                End Try
                            Else
                                ' In CachedText6210 mode the header query is StringEntry11097, and
                                ' its detail query below uses Choice80 where the other mode uses
                                ' Choice81.
                                DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.StringEntry11097, DataHelpers.ConnectionHolder2.connectionString)
                                DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                                Do While DataHelpers.ConnectionHolder2.Reader.Read
                                    ' When the mode equals GetString1018, the sides are the
                                    ' reverse of the other pass: StringAt6489 gets Choice13 and
                                    ' CachedString784 gets BackupPrefix, both for CachedString732.
                                    If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018 Then
                                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                    Else
                                        ' GetStringSlot2388 = 2 writes every ledger amount twice:
                                        ' under Choice13 to LedgerAccount5–8 and under
                                        ' BackupPrefix to LedgerAccount9–12. Both header accounts
                                        ' take the GetStringSlot2501 plus DecodedText3294 sum. Any
                                        ' other value writes the ledger amounts under Choice13
                                        ' only, followed by one BackupPrefix line to
                                        ' CachedString784 for CachedString732.
                                        If DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2388) = 2 Then
                                            BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2501) + DataHelpers.ConnectionHolder2.Reader(StringTable.DecodedText3294))
                                            BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2501) + DataHelpers.ConnectionHolder2.Reader(StringTable.DecodedText3294))
                                            If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                                BalanceTools.WriteAmountLine(ImportModule.LedgerAccount5, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField1))
                                                BalanceTools.WriteAmountLine(ImportModule.LedgerAccount9, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField1))
                                            Else
                                                BalanceTools.WriteAmountLine(ImportModule.LedgerAccount6, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField2))
                                                BalanceTools.WriteAmountLine(ImportModule.LedgerAccount10, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField2))
                                                BalanceTools.WriteAmountLine(ImportModule.LedgerAccount7, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField3))
                                                BalanceTools.WriteAmountLine(ImportModule.LedgerAccount11, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField3))
                                            End If
                                            BalanceTools.WriteAmountLine(ImportModule.LedgerAccount8, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2476))
                                            BalanceTools.WriteAmountLine(ImportModule.LedgerAccount12, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2476))
                                        Else
                                            BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2501) + DataHelpers.ConnectionHolder2.Reader(StringTable.DecodedText3294))
                                            If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                                BalanceTools.WriteAmountLine(ImportModule.LedgerAccount5, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField1))
                                            Else
                                                BalanceTools.WriteAmountLine(ImportModule.LedgerAccount6, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField2))
                                                BalanceTools.WriteAmountLine(ImportModule.LedgerAccount7, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField3))
                                            End If
                                            BalanceTools.WriteAmountLine(ImportModule.LedgerAccount8, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2476))
                                            BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                        End If
                                    End If
                                    Dim B_ob As New OleDb.OleDbCommand(StringTable.DetailQueryPrefix & BalanceTools.Choice80 & StringTable.StringAt7263 & DataHelpers.ConnectionHolder2.Reader(StringTable.IdField), DataHelpers.ConnectionHolder2.connectionString)
                                    Dim B_obS As OleDb.OleDbDataReader = B_ob.ExecuteReader
                                    Do While B_obS.Read
                                        ImportModule.ApplyAdjustment(B_obS(StringTable.GetStringSlot2440), B_obS(StringTable.GetStringSlot2452), BalanceTools.Choice12, B_obS(StringTable.AdjustTypeField), Nothing)
                                    Loop
                                    DataHelpers.CloseReader(B_ob, B_obS, Nothing)
                                Loop
                                DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                            End If
                            ' After every header is handled, three statements run on
                            ' ConnectionHolder2. The first uses CachedText1269 or CachedText1270
                            ' by mode, the second Choice81 or Choice80, and the third Choice75 or
                            ' Choice74. Only the third passes True as ExecuteNonQuery's third
                            ' argument. If one fails, the empty Catch swallows it and the
                            ' statements after it do not run.
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687 & IIf(Me.CurrentMode = StringTable.StringEntry10868, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.StringEntry11098, False, True, StringTable.DefaultText)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry10798 & IIf(Me.CurrentMode = StringTable.StringEntry10868, BalanceTools.Choice81, BalanceTools.Choice80), False, True, StringTable.DefaultText)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry11099 & IIf(Me.CurrentMode = StringTable.StringEntry10868, BalanceTools.Choice75, BalanceTools.Choice74), True, True, StringTable.DefaultText)

                        End If
                    Catch ex As Exception

                    End Try
                End If
                ' Each row has two independent Trys. The first handles a new key's existing header
                ' while Mr_Na is True; the second fills ValPa_Ar and calls ProcessRecord. A
                ' failure in the first still lets the row be imported and adds nothing to
                ' CoFailed.
                For CoDoneNot = 0 To Me.DgvList.RowCount - 1
                    Try
                        If Mr_Na = True Then
                            ' The key is added to ChStock before the lookup. If the lookup or its
                            ' pass throws, later rows with the same key do not retry it.
                            If ChStock.IndexOf(Me.DgvList.Item(StringTable.GetText3673, CoDoneNot).Value) = -1 Then
                                ChStock.Add(Me.DgvList.Item(StringTable.GetText3673, CoDoneNot).Value)
                                If Me.CurrentMode = StringTable.StringEntry10868 Then
                                    ' The key is turned into text and each single quote is doubled
                                    ' before it is placed between StringEntry11100 and
                                    ' GetString1059, so A'B becomes A''B inside the SQL literal. A
                                    ' result not greater than 0 skips the pass for this key, but
                                    ' STn keeps that value for ProcessRecord.
                                    STn = DataHelpers.ReadScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry11100 & Convert.ToString(Me.DgvList.Item(StringTable.GetText3673, CoDoneNot).Value).Replace("'", "''") & StringTable.GetString1059, False)
                                    If STn > 0 Then
                                        ' The header is fetched by number: GetStringSlot2353
                                        ' followed by STn.
                                        DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.GetStringSlot2353 & STn, DataHelpers.ConnectionHolder2.connectionString)
                                        DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                                        Try
                                        ' Read moves to the first row, and HasRows guards a number
                                        ' that matched nothing. An empty result writes no lines,
                                        ' and the reader is still closed in the Finally.
                                        DataHelpers.ConnectionHolder2.Reader.Read()
                                        If DataHelpers.ConnectionHolder2.Reader.HasRows Then
                                            If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018 Then
                                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                            Else
                                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2501) + DataHelpers.ConnectionHolder2.Reader(StringTable.DecodedText3294))
                                                If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount1, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField1))
                                                Else
                                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount2, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField2))
                                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount3, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField3))
                                                End If
                                                BalanceTools.WriteAmountLine(ImportModule.LedgerAccount4, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2476))
                                            End If
                                            ' WriteStatus with Choice75 and the header id is
                                            ' called only in this per-row pass. The replacement
                                            ' pass above never calls it for the headers it
                                            ' handles.
                                            BalanceTools.WriteStatus(BalanceTools.Choice75, DataHelpers.ConnectionHolder2.Reader(StringTable.IdField))
                                            Dim B_ob As New OleDb.OleDbCommand(StringTable.DetailQueryPrefix & BalanceTools.Choice81 & StringTable.StringAt7263 & DataHelpers.ConnectionHolder2.Reader(StringTable.IdField), DataHelpers.ConnectionHolder2.connectionString)
                                            Dim B_obS As OleDb.OleDbDataReader = B_ob.ExecuteReader
                                            Try
                                            Do While B_obS.Read
                                                ImportModule.ApplyAdjustment(B_obS(StringTable.GetStringSlot2440), B_obS(StringTable.GetStringSlot2452), BalanceTools.Choice12, B_obS(StringTable.AdjustTypeField), Nothing)
                                            Loop
                                            Finally
                                            DataHelpers.CloseReader(B_ob, B_obS, Nothing)
                                            End Try
                                        End If
                                        Finally
                                        DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                                        End Try
                                    End If
                                Else
                                    ' This is the same lookup for CachedText6210 mode, through
                                    ' StringEntry11101 and then GetStringSlot2351. Its amount
                                    ' lines mirror the CachedText6210 replacement pass, and
                                    ' WriteStatus gets Choice74.
                                    STn = DataHelpers.ReadScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry11101 & Convert.ToString(Me.DgvList.Item(StringTable.GetText3673, CoDoneNot).Value).Replace("'", "''") & StringTable.GetString1059, False)
                                    If STn > 0 Then
                                        DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.GetStringSlot2351 & STn, DataHelpers.ConnectionHolder2.connectionString)
                                        DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                                        DataHelpers.ConnectionHolder2.Reader.Read()
                                        If DataHelpers.ConnectionHolder2.Reader.HasRows Then
                                            If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018 Then
                                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                            Else
                                                If DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2388) = 2 Then
                                                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2501) + DataHelpers.ConnectionHolder2.Reader(StringTable.DecodedText3294))
                                                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2501) + DataHelpers.ConnectionHolder2.Reader(StringTable.DecodedText3294))
                                                    If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount5, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField1))
                                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount9, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField1))
                                                    Else
                                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount6, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField2))
                                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount10, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField2))
                                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount7, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField3))
                                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount11, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField3))
                                                    End If
                                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount8, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2476))
                                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount12, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2476))
                                                Else
                                                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2501) + DataHelpers.ConnectionHolder2.Reader(StringTable.DecodedText3294))
                                                    If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount5, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField1))
                                                    Else
                                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount6, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField2))
                                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount7, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountField3))
                                                    End If
                                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount8, BalanceTools.Choice13, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2476))
                                                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732))
                                                End If
                                            End If
                                            BalanceTools.WriteStatus(BalanceTools.Choice74, DataHelpers.ConnectionHolder2.Reader(StringTable.IdField))
                                            Dim B_ob As New OleDb.OleDbCommand(StringTable.DetailQueryPrefix & BalanceTools.Choice80 & StringTable.StringAt7263 & DataHelpers.ConnectionHolder2.Reader(StringTable.IdField), DataHelpers.ConnectionHolder2.connectionString)
                                            Dim B_obS As OleDb.OleDbDataReader = B_ob.ExecuteReader
                                            Do While B_obS.Read
                                                ImportModule.ApplyAdjustment(B_obS(StringTable.GetStringSlot2440), B_obS(StringTable.GetStringSlot2452), BalanceTools.Choice12, B_obS(StringTable.AdjustTypeField), Nothing)
                                            Loop
                                            DataHelpers.CloseReader(B_ob, B_obS, Nothing)
                                        End If
                                        DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                                    End If
                                End If

                            End If

                        End If
                    Catch ex As Exception

                    End Try

                    Try
                        ' This Try runs for every row, whatever Mr_Na is. Text cells are copied as
                        ' they are and numeric cells go through Val. Slots are not filled in
                        ' column order; for example ColumnSlot53 is filled between ColumnSlot35
                        ' and ColumnSlot36.
                        ValPa_Ar(ColumnSlot01) = Me.DgvList.Item(StringTable.GetText3673, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot32) = Me.DgvList.Item(StringTable.GetString3827, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot33) = Me.DgvList.Item(StringTable.GetString3826, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot34) = Me.DgvList.Item(StringTable.StringEntry11035, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot35) = Me.DgvList.Item(StringTable.StringEntry11036, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot53) = Me.DgvList.Item(StringTable.StringEntry11037, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot36) = Me.DgvList.Item(StringTable.StringEntry11039, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot37) = Me.DgvList.Item(StringTable.StringEntry11042, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot39) = Val(Me.DgvList.Item(StringTable.LocalizedText7594, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot38) = Me.DgvList.Item(StringTable.StringEntry11043, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot52) = Val(Me.DgvList.Item(StringTable.StringEntry11044, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot40) = Me.DgvList.Item(StringTable.StringEntry11046, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot41) = Me.DgvList.Item(StringTable.CachedText6064, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot42) = Me.DgvList.Item(StringTable.StringEntry11047, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot43) = Me.DgvList.Item(StringTable.StringEntry11049, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot51) = Me.DgvList.Item(StringTable.StringEntry11050, CoDoneNot).Value
                        ValPa_Ar(ColumnSlot44) = Val(Me.DgvList.Item(StringTable.StringEntry11051, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot45) = Val(Me.DgvList.Item(StringTable.StringEntry11052, CoDoneNot).Value)

                        ValPa_Ar(ColumnSlot46) = Val(Me.DgvList.Item(StringTable.GetStringSlot2502, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot47) = Val(Me.DgvList.Item(StringTable.GetString801, CoDoneNot).Value)
                        ' _syncRoot is used here as a value slot index, like the ColumnSlot
                        ' constants around it.
                        ValPa_Ar(_syncRoot) = Val(Me.DgvList.Item(StringTable.StringEntry11053, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot49) = Val(Me.DgvList.Item(StringTable.StringEntry11055, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot50) = Val(Me.DgvList.Item(StringTable.StringEntry11056, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot54) = Val(Me.DgvList.Item(StringTable.StringEntry11058, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot55) = Val(Me.DgvList.Item(StringTable.StringEntry11060, CoDoneNot).Value)
                        ValPa_Ar(ColumnSlot56) = Val(Me.DgvList.Item(StringTable.StringEntry11062, CoDoneNot).Value)

                        ' ProcessRecord gets the row's values, the three endpoint lists and the
                        ' current STn.
                        Call Me.ProcessRecord(ValPa_Ar, SrvStock, SrvStockJu, SrvStockRy, STn)

                        ' STn is recorded only after ProcessRecord returns without throwing, so a
                        ' failed row adds its header number only if another row already recorded
                        ' it. IndexOf compares boxed Integers by value, so each number is kept
                        ' once.
                        If ChStockDt.IndexOf(STn) = -1 Then
                            ChStockDt.Add(STn)
                            Text_T += IIf(Text_T.Trim = StringTable.DefaultText, StringTable.DefaultText, StringTable.GetString1076) & STn
                        End If
                    Catch ex As Exception
                        CoFailed += 1

                    End Try
                    ' This is one step per row. The recount below runs after the bar has reached
                    ' its maximum and does not move it.
                    Forms2.MainForm.ProgressDialog.StepProgress()

                Next CoDoneNot
                ' The recount has its own Try with an empty Catch. If opening the header query
                ' fails, no header is recounted, yet the success message still follows.
                Try
                    ' A non-empty Text_T is wrapped in StringEntry11102 and ListSuffix, so 5 and 9
                    ' become StringEntry11102, 5, GetString1076, 9, ListSuffix. If nothing was
                    ' collected, Text_T stays as it started and is appended unchanged.
                    If Text_T.Trim <> StringTable.DefaultText Then Text_T = StringTable.StringEntry11102 & Text_T & StringTable.ListSuffix
                    ' The header query joins GetCachedString2947, CachedText1269 or CachedText1270
                    ' by mode, StringEntry11098 and Text_T. The same mode entry and
                    ' StringEntry11098 appear in the first statement after the replacement pass.
                    DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.GetCachedString2947 & IIf(Me.CurrentMode = StringTable.StringEntry10868, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.StringEntry11098 & Text_T, DataHelpers.ConnectionHolder2.connectionString)
                    DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                    Do While DataHelpers.ConnectionHolder2.Reader.Read
                    Try
                        ' These are declared inside the loop body, so every total restarts at 0
                        ' for each header. pJ_Y996 and pJ_Y_Xj are not summed from detail rows;
                        ' they are worked out after the detail loop.
                        Dim pJ_Y As Double = 0, pJ_Y999 As Double = 0, pJ_Y991 As Double = 0, pJ_Y811 As Double = 0, pJ_Y995 As Double = 0
                        Dim pJ_Y711 As Double = 0, pJ_Y996 As Double = 0, pJ_Y_Xj As Double = 0, pJ_Y712 As Double = 0
                        ' The detail query for this header is StringAt7187, Choice81 or Choice80
                        ' by mode, and StringAt7263, followed by the header's IdField value.
                        Dim pJ_YL As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.StringAt7187 & IIf(Me.CurrentMode = StringTable.StringEntry10868, BalanceTools.Choice81, BalanceTools.Choice80) & StringTable.StringAt7263 & DataHelpers.ConnectionHolder2.Reader(StringTable.IdField), DataHelpers.ConnectionHolder2.connectionString)
                        Dim pJ_YLS As OleDb.OleDbDataReader = pJ_YL.ExecuteReader
                        Try
                        Do While pJ_YLS.Read
                            ' This Try covers only the sums. If one value cannot be converted, the
                            ' empty Catch drops the rest of that row's sums: totals updated before
                            ' the failing line keep the row, and those after it miss it.
                            Try
                                ' pJ_Y sums GetStringSlot2460, 2464 and 2465, pJ_Y999 sums 2464
                                ' and 2465, and pJ_Y991 takes 2460 alone. So with no failing row
                                ' pJ_Y equals pJ_Y991 plus pJ_Y999: values 100, 10 and 5 give pJ_Y
                                ' 115, pJ_Y999 15 and pJ_Y991 100. pJ_Y811, pJ_Y995, pJ_Y711 and
                                ' pJ_Y712 take AmountField3, AmountField2, AmountField1 and
                                ' GetStringSlot2476.
                                pJ_Y += AmountOrZero(pJ_YLS(StringTable.GetStringSlot2460)) + AmountOrZero(pJ_YLS(StringTable.GetStringSlot2464)) + AmountOrZero(pJ_YLS(StringTable.GetStringSlot2465))
                                pJ_Y999 += AmountOrZero(pJ_YLS(StringTable.GetStringSlot2464)) + AmountOrZero(pJ_YLS(StringTable.GetStringSlot2465))
                                pJ_Y991 += AmountOrZero(pJ_YLS(StringTable.GetStringSlot2460))
                                pJ_Y811 += AmountOrZero(pJ_YLS(StringTable.AmountField3))
                                pJ_Y995 += AmountOrZero(pJ_YLS(StringTable.AmountField2))
                                pJ_Y711 += AmountOrZero(pJ_YLS(StringTable.AmountField1))
                                pJ_Y712 += AmountOrZero(pJ_YLS(StringTable.GetStringSlot2476))
                            Catch ex As Exception

                            End Try
                            ' ApplyAdjustment is outside the Try. An exception from it ends this
                            ' header and moves on to the next one. It uses Choice11 where
                            ' the replacement passes use Choice12.
                            Call ImportModule.ApplyAdjustment(pJ_YLS(StringTable.ItemIdField), pJ_YLS(StringTable.GetString3955), BalanceTools.Choice11, pJ_YLS(StringTable.AdjustTypeField), Nothing)
                        Loop
                        Finally
                        ' The Finally closes the detail reader even if ApplyAdjustment throws,
                        ' before the header's Catch takes over.
                        DataHelpers.CloseReader(pJ_YL, pJ_YLS, Nothing)
                        End Try

                        ' Each of the five components is rounded to two places before the total is
                        ' built; pJ_Y and pJ_Y999 are rounded only when written below. Math.Round
                        ' with two arguments rounds halves to even, so 0.125 gives 0.12 and 0.375
                        ' gives 0.38.
                        pJ_Y991 = System.Math.Round(pJ_Y991, 2)
                        pJ_Y811 = System.Math.Round(pJ_Y811, 2)
                        pJ_Y995 = System.Math.Round(pJ_Y995, 2)
                        pJ_Y711 = System.Math.Round(pJ_Y711, 2)
                        pJ_Y712 = System.Math.Round(pJ_Y712, 2)
                        ' pJ_Y996 is the sum of the five rounded components, and pJ_Y and pJ_Y999
                        ' do not enter it. With 100.00, 0, 15.00, 0 and 2.50 it is 117.50 before
                        ' the adjustment that follows.
                        pJ_Y996 = pJ_Y991 + pJ_Y811 + pJ_Y995 + pJ_Y711 + pJ_Y712
                        ' pJ_Y_Xj comes from RoundFraction(pJ_Y996, 0) passed through
                        ' ConvTextToDecimal. It is added onto pJ_Y996, which is then rounded to
                        ' two places again. The same pJ_Y_Xj is added to pJ_Y991 wherever that
                        ' amount is written on its own below.
                        pJ_Y_Xj = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(DataHelpers.RoundFraction(pJ_Y996, 0), 2, False, False)
                        pJ_Y996 += pJ_Y_Xj
                        pJ_Y996 = System.Math.Round(pJ_Y996, 2)



                        ' One update per header writes the totals into the mode's entry: pJ_Y,
                        ' pJ_Y999, the five components, pJ_Y996 three times under different
                        ' fragments, and pJ_Y_Xj, which is not rounded again here. The header's
                        ' IdField value comes last. A failure here goes to the header's empty
                        ' Catch, so that header gets no amount lines or records.
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & IIf(Me.CurrentMode = StringTable.StringEntry10868, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.StringEntry11103 & System.Math.Round(pJ_Y, 2) & StringTable.StringEntry11104 & System.Math.Round(pJ_Y999, 2) & StringTable.StringEntry11105 & System.Math.Round(pJ_Y991, 2) & StringTable.GetString8819 & System.Math.Round(pJ_Y811, 2) & StringTable.UpdateFragment1 & System.Math.Round(pJ_Y995, 2) & StringTable.UpdateFragment2 & System.Math.Round(pJ_Y711, 2) & StringTable.StringEntry11106 & System.Math.Round(pJ_Y712, 2) & StringTable.StringEntry11107 & System.Math.Round(pJ_Y996, 2) & StringTable.StringEntry10993 & System.Math.Round(pJ_Y996, 2) & StringTable.StringEntry11108 & System.Math.Round(pJ_Y996, 2) & StringTable.StringEntry11109 & pJ_Y_Xj & StringTable.GetString1046 & DataHelpers.ConnectionHolder2.Reader(StringTable.IdField), False, True, StringTable.DefaultText)
                        ' ChA_D has ten slots, indexes 0 to 9. It is filled once per header and
                        ' reused by every WriteRecord call below, which change only Choice56,
                        ' Choice53 and AmountColumn, so the other fields carry over from call to
                        ' call.
                        Dim ChA_D(9) As Object
                        ChA_D(BalanceTools.AccountColumn) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString723)
                        ' AccountColumn and CategoryColumn both hold the header's CachedString723
                        ' value.
                        ChA_D(BalanceTools.CategoryColumn) = ChA_D(BalanceTools.AccountColumn)
                        ChA_D(BalanceTools.Choice55) = DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2395)
                        ' CachedString767 is stored as text, so a DBNull there becomes an empty
                        ' string; the other fields keep their reader types.
                        ChA_D(BalanceTools.Choice57) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString767).ToString
                        ChA_D(BalanceTools.Choice59) = DataHelpers.ConnectionHolder2.Reader(StringTable.IdField)
                        ' The recount mirrors the two earlier passes but uses Choice11 instead of
                        ' Choice12. Its amounts come from the freshly summed detail totals rather
                        ' than from the header's own columns.
                        If Me.CurrentMode = StringTable.StringEntry10868 Then
                            ' When the mode equals GetString1018, one pair of lines carries the
                            ' full pJ_Y996 and a single record is written with Choice56 =
                            ' CachedString784 and Choice53 = StringAt6489.
                            If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018 Then
                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y996)
                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y996)
                                ChA_D(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784)
                                ChA_D(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489)
                                ChA_D(BalanceTools.AmountColumn) = pJ_Y996
                                BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice75)
                            Else
                                ' Otherwise CachedString784 carries the full pJ_Y996, while
                                ' StringAt6489 gets only pJ_Y991 plus pJ_Y_Xj. The ledger lines
                                ' carry the separate component totals.
                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y996)
                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y991 + pJ_Y_Xj)
                                If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount1, BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y711)
                                Else
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount2, BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y995)
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount3, BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y811)
                                End If
                                BalanceTools.WriteAmountLine(ImportModule.LedgerAccount4, BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y712)
                                ChA_D(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784)
                                ChA_D(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489)
                                ChA_D(BalanceTools.AmountColumn) = pJ_Y991 + pJ_Y_Xj
                                BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice75)
                                ' Ledger records are written only for positive totals, while the
                                ' ledger amount lines above are written even for zero or negative
                                ' amounts. In this mode each record changes only Choice53, so
                                ' Choice56 stays CachedString784.
                                If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                    If pJ_Y711 > 0 Then
                                        ChA_D(BalanceTools.Choice53) = ImportModule.LedgerAccount1
                                        ChA_D(BalanceTools.AmountColumn) = pJ_Y711
                                        BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice75)
                                    End If
                                Else
                                    If pJ_Y995 > 0 Then
                                        ChA_D(BalanceTools.Choice53) = ImportModule.LedgerAccount2
                                        ChA_D(BalanceTools.AmountColumn) = pJ_Y995
                                        BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice75)
                                    End If
                                    If pJ_Y811 > 0 Then
                                        ChA_D(BalanceTools.Choice53) = ImportModule.LedgerAccount3
                                        ChA_D(BalanceTools.AmountColumn) = pJ_Y811
                                        BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice75)
                                    End If
                                End If
                                If pJ_Y712 > 0 Then
                                    ChA_D(BalanceTools.Choice53) = ImportModule.LedgerAccount4
                                    ChA_D(BalanceTools.AmountColumn) = pJ_Y712
                                    BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice75)
                                End If
                            End If
                        Else
                            ' CachedText6210 works as above with the sides swapped: Choice56 takes
                            ' StringAt6489, Choice53 takes CachedString784, and records use
                            ' Choice74.
                            If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018 Then
                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y996)
                                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y996)
                                ChA_D(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489)
                                ChA_D(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784)
                                ChA_D(BalanceTools.AmountColumn) = pJ_Y996
                                BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice74)
                            Else
                                ' GetStringSlot2388 = 2 gives each ledger amount a Choice13 line,
                                ' a BackupPrefix line and a record with both account slots set.
                                ' For example, pJ_Y711 goes to LedgerAccount5 and LedgerAccount9.
                                ' Both header lines carry pJ_Y991 plus pJ_Y_Xj.
                                If DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2388) = 2 Then
                                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y991 + pJ_Y_Xj)
                                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y991 + pJ_Y_Xj)
                                    If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount5, BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y711)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount9, BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y711)
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount6, BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y995)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount10, BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y995)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount7, BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y811)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount11, BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y811)
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount8, BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y712)
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount12, BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y712)

                                    ChA_D(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489)
                                    ChA_D(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784)
                                    ChA_D(BalanceTools.AmountColumn) = pJ_Y991 + pJ_Y_Xj
                                    BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice74)

                                    If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                        If pJ_Y711 > 0 Then
                                            ChA_D(BalanceTools.Choice56) = ImportModule.LedgerAccount5
                                            ChA_D(BalanceTools.Choice53) = ImportModule.LedgerAccount9
                                            ChA_D(BalanceTools.AmountColumn) = pJ_Y711
                                            BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice74)
                                        End If
                                    Else
                                        If pJ_Y995 > 0 Then
                                            ChA_D(BalanceTools.Choice56) = ImportModule.LedgerAccount6
                                            ChA_D(BalanceTools.Choice53) = ImportModule.LedgerAccount10
                                            ChA_D(BalanceTools.AmountColumn) = pJ_Y995
                                            BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice74)
                                        End If
                                        If pJ_Y811 > 0 Then
                                            ChA_D(BalanceTools.Choice56) = ImportModule.LedgerAccount7
                                            ChA_D(BalanceTools.Choice53) = ImportModule.LedgerAccount11
                                            ChA_D(BalanceTools.AmountColumn) = pJ_Y811
                                            BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice74)
                                        End If
                                    End If
                                    If pJ_Y712 > 0 Then
                                        ChA_D(BalanceTools.Choice56) = ImportModule.LedgerAccount8
                                        ChA_D(BalanceTools.Choice53) = ImportModule.LedgerAccount12
                                        ChA_D(BalanceTools.AmountColumn) = pJ_Y712
                                        BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice74)
                                    End If
                                Else
                                    ' Any other GetStringSlot2388 value writes the components
                                    ' under Choice13 only and one BackupPrefix line to
                                    ' CachedString784 for the full pJ_Y996. Its ledger records
                                    ' change only Choice56, so Choice53 stays CachedString784.
                                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y991 + pJ_Y_Xj)
                                    If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount5, BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y711)
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount6, BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y995)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount7, BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y811)
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount8, BalanceTools.Choice13, BalanceTools.Choice11, pJ_Y712)
                                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, pJ_Y996)

                                    ChA_D(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6489)
                                    ChA_D(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784)
                                    ChA_D(BalanceTools.AmountColumn) = pJ_Y991 + pJ_Y_Xj
                                    BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice74)

                                    If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1315) = 2 Then
                                        If pJ_Y711 > 0 Then
                                            ChA_D(BalanceTools.Choice56) = ImportModule.LedgerAccount5
                                            ChA_D(BalanceTools.AmountColumn) = pJ_Y711
                                            BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice74)
                                        End If
                                    Else
                                        If pJ_Y995 > 0 Then
                                            ChA_D(BalanceTools.Choice56) = ImportModule.LedgerAccount6
                                            ChA_D(BalanceTools.AmountColumn) = pJ_Y995
                                            BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice74)
                                        End If
                                        If pJ_Y811 > 0 Then
                                            ChA_D(BalanceTools.Choice56) = ImportModule.LedgerAccount7
                                            ChA_D(BalanceTools.AmountColumn) = pJ_Y811
                                            BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice74)
                                        End If
                                    End If
                                    If pJ_Y712 > 0 Then
                                        ChA_D(BalanceTools.Choice56) = ImportModule.LedgerAccount8
                                        ChA_D(BalanceTools.AmountColumn) = pJ_Y712
                                        BalanceTools.WriteRecord(ChA_D, Mr_Na, BalanceTools.Choice74)
                                    End If
                                End If

                            End If
                        End If
                    Catch ex As Exception
                    End Try
                    Loop
                    ' This closes the header query once every header has been handled.
                    DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                Catch ex As Exception
                End Try


            End If
            ' On a normal finish the dialog is closed, the count is reported, and control passes
            ' to the parent view through ReturnToParent with the original sender and event
            ' arguments.
            Forms2.MainForm.ProgressDialog.Close()
            ' The count shown is RowCount less the rows counted in CoFailed.
            MsgBox(StringTable.GetString1059 & (Me.DgvList.RowCount - CoFailed) & StringTable.StringEntry11110, vbInformation)
            Call ReturnToParent(sender, e)
        Catch ex As Exception
            ' Err.Description holds the message of the exception just caught. The form stays open
            ' and no count is reported, and statements that already ran earlier are not undone
            ' here.
            Forms2.MainForm.ProgressDialog.Close()
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' This turns a detail value into a Double for the sums. Nothing and DBNull both give 0, so
    ''' empty amount columns add nothing. Anything else goes through CDbl, which parses strings with
    ''' the current culture and throws for non-numeric text such as 'n/a'; that exception lands in
    ''' the Try around the sums.
    ''' </summary>
    Private Shared Function AmountOrZero(ByVal value As Object) As Double
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CDbl(value)
    End Function

End Class
End Namespace
