' Builds the stock report picked by the form's radio buttons and writes it into the shared output
' of ReportHelpers. Date range, goods and party choices are read first, and the report kind
' decides the branch. When the main form's template checkbox is set, a template file is read into
' ReportHelpers.OutputBuffer and filled with a list of title rows and tables (bt) through
' RenderTableList. Otherwise the lines are written straight to the buffer with WriteNestedItems
' and AppendToBuffer. Some kinds in both modes are handed to GenerateReport, PrintReport or a
' five-argument BuildReport overload instead.
Imports App.Forms2
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True whatever path runs. Failures in the register branch are reported with a message
    ''' box and are not returned to the caller.
    ''' </summary>
    Public Function BuildReport() As Object
        ' Only slots 1 (from date) and 2 (to date) are filled and read; slot 0 stays empty.
        Dim rq(2)
        Dim col_zd(1) As Double
        Dim kucun_ly(1) As Double
        Dim col_Key(1) As Double
        Dim kh_id
        Dim gys_id
        Dim lb
        rq(1) = DtFrom.SetDateInSaveFormat()
        rq(2) = DtTo.SetDateInSaveFormat()
        ' Maps the report kind to a code: register 1, summary 2, summary with breakdown 3, goods
        ' detail 4, lot-wise 5, closing stock 6. When no button is checked it falls back to 1.
        lb = IIf(RdGIOReg.Checked = True, 1, IIf(RdStkSumm.Checked = True, 2, IIf(RdStkSummBrk.Checked = True, 3, IIf(RdGoodStockDet.Checked = True, 4, IIf(RdLotWise.Checked = True, 5, IIf(RdClStock.Checked = True, 6, 1))))))
        ' For closing stock, 1 selects the summary built here and 2 hands the work to another
        ' routine.
        gys_id = IIf(RdClSummary.Checked = True, 1, 2)
        Dim mxb_jlts As Object, mxb_zb As Object, zb_spzk As Object
        Dim msg As Object
        Dim title_arr, idx, str_line, ze, ret
        Dim col_cnt As Integer

        ' These flags are passed on to the helper calls below. Inside this method, mxb_zb = 1
        ' means every row read in the summary branch is kept.
        mxb_jlts = 1 : mxb_zb = 1 : zb_spzk = 1
        ' Both arrays are replaced by the ID arrays from the help boxes. Element 1 is the ID that
        ' gets appended to the SQL text below.
        col_Key = (TxtPartyNm.SetHelpIDArr(False))
        col_zd = (TxtGoodsNm.SetHelpIDArr(False))

        ' The template mode fills a template file through a table list. The plain mode composes
        ' fixed-width text lines itself.
        If MainForm.ActiveInstance.ChkUseTemplate.Checked Then
            Select Case lb
                Case 6
                    If (gys_id = 2) Then
                        msg = GenerateReport(Me.Handle, col_zd, col_Key, rq, lb)
                    Else
                        ' Rate basis: lowest 2, highest 3, latest 4, master 5, otherwise 1. Values
                        ' below 5 are computed from the row, and 5 reads the stored rate directly.
                        Dim lx As Integer = IIf(RdLowest.Checked = True, 2, IIf(RdHighest.Checked = True, 3, IIf(RdLatest.Checked = True, 4, IIf(RdMaster.Checked = True, 5, 1))))
                        ReportHelpers.OutputBuffer = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplatePath + StringTable.StringAt32743)

                        Dim bt = New ArrayList
                        Dim bt_hz = New ArrayList
                        Dim bt_mx(6)
                        ' bt_mx has upper bound 6 (seven columns), so bt_gap runs 0..7. Slot 0
                        ' will hold the row list and slots 1..7 hold the column headings.
                        Dim bt_gap(bt_mx.Length)

                        bt_gap(1) = StringTable.LookupString17196
                        bt_gap(2) = StringTable.CachedStringAt18882
                        bt_gap(3) = StringTable.LookupString18616
                        bt_gap(4) = StringTable.LookupString18617
                        bt_gap(5) = StringTable.CachedStringAt18883
                        bt_gap(6) = StringTable.CachedStringAt18884
                        bt_gap(7) = StringTable.CachedText1506
                        ze = 0
                        MainForm.Reports.AddTitleRows(bt, StringTable.StringAt32744, False, StringTable.EmptyText, False, False)
                        ' The goods clause is added only when the goods box has text. An empty box
                        ' lists all goods.
                        _command = New OleDb.OleDbCommand(StringTable.SummaryQuery & IIf(TxtGoodsNm.Text.Trim <> StringTable.EmptyText, StringTable.GetString1046 & col_zd(1), StringTable.EmptyText), DataHelpers.Db.connectionString)
                        _reader = _command.ExecuteReader
                        Dim p_jlts As Double, p_je As Double

                        ' Each row gives one goods line. The running total ze collects quantity
                        ' times rate over the rows that are kept.
                        While _reader.Read
                            p_jlts = 0.0
                            p_je = 0.0
                            If lx < 5 Then
                                ' Passes p_jlts together with the row's kind and two rate-related
                                ' columns, then rounds whatever p_jlts holds to 2 decimals, away
                                ' from zero (1.125 becomes 1.13).
                                BalanceTools.ComputeAggregate(lx, _reader(StringTable.KindColumn), p_jlts, _reader(StringTable.CachedStringAt18890), _reader(StringTable.CachedStringAt18891))
                                p_jlts = Math.Round(p_jlts, 2, MidpointRounding.AwayFromZero)
                            Else
                                p_jlts = _reader(StringTable.CachedStringAt18891)
                            End If
                            ' Net quantity is five inward-style columns minus four outward-style
                            ' ones. Example: 10 + 5 + 0 + 0 + 0 − 3 − 0 − 0 − 2 gives 10.
                            p_je = _reader(StringTable.ResourceString14267) + _reader(StringTable.GetString842) + _reader(StringTable.ResourceString14273) + _reader(StringTable.ResourceString14265) + _reader(StringTable.ResourceString14268) - _reader(StringTable.ResourceString14264) - _reader(StringTable.ResourceString14272) - _reader(StringTable.ResourceString14266) - _reader(StringTable.DeductionColumn)
                            ' Goods with a net of zero are left out of the table and out of the
                            ' total.
                            If p_je <> 0 Then
                                ' ReDim makes a fresh array with the same bounds for each row.
                                ' Without it every entry added to bt_hz would point at one shared
                                ' array and show only the last row.
                                ReDim bt_mx(bt_mx.Length - 1)
                                bt_mx(0) = DataHelpers.PadText(_reader(StringTable.CachedText6064), 25, " "c)
                                bt_mx(1) = ReportHelpers.FormatNumberValue((_reader(StringTable.ResourceString14267)), StringTable.CachedStringAt18892)
                                ' Columns 1 + 2 − 3 always equal column 4. The same column groups
                                ' are regrouped, so opening 10, in 5 and out 3 give a net of 12.
                                bt_mx(2) = ReportHelpers.FormatNumberValue(_reader(StringTable.GetString842) + _reader(StringTable.ResourceString14265) + _reader(StringTable.ResourceString14273) - _reader(StringTable.DeductionColumn), StringTable.CachedStringAt18892)
                                bt_mx(3) = ReportHelpers.FormatNumberValue(_reader(StringTable.ResourceString14264) + _reader(StringTable.ResourceString14266) + _reader(StringTable.ResourceString14272) - _reader(StringTable.ResourceString14268), StringTable.CachedStringAt18892)
                                bt_mx(4) = ReportHelpers.FormatNumberValue(p_je, StringTable.CachedStringAt18892)
                                bt_mx(5) = ReportHelpers.FormatNumberValue(p_jlts, StringTable.RateFormat)
                                ' Row value is net times rate, for example 12 × 2.5 = 30. The same
                                ' product is added to ze on the next line.
                                bt_mx(6) = ReportHelpers.FormatNumberValue(p_je * p_jlts, StringTable.CachedText1523)
                                bt_hz.Add(bt_mx)
                                ze = ze + p_je * p_jlts
                            End If
                        End While

                        DataHelpers.CloseCommand(_command, _reader, Nothing)
                        ' bt_gap is shallow-copied with Clone when added, so the entry keeps its
                        ' own slot array even if bt_gap is reused.
                        bt_gap(0) = bt_hz
                        bt.Add(New Object() {StringTable.LookupString17190, bt_gap.Clone})

                        ' A second single-cell table holds only the grand total ze, rendered with
                        ' its own heading.
                        bt_hz = New ArrayList
                        bt_hz.Add(New Object() {ReportHelpers.FormatNumberValue(ze, StringTable.CachedString18257)})
                        bt.Add(New Object() {StringTable.CachedText1524, New Object() {bt_hz, StringTable.CachedString18411}})

                        ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(bt, ReportHelpers.OutputBuffer)
                    End If

                Case 4
                    msg = GenerateReport(Me.Handle, col_zd, col_Key, rq, lb)
                Case 5
                    msg = GenerateReport(Me.Handle, col_zd, col_Key, rq, lb)
                Case 1
                    ReportHelpers.OutputBuffer = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplatePath + StringTable.StringAt32745)
                    Dim bt = New ArrayList
                    Dim bt_hz = New ArrayList
                    ' Eleven columns (0..10). bt_gap runs 0..11, with slot 0 for rows and 1..11
                    ' for headings.
                    Dim bt_mx(10)
                    Dim bt_gap(bt_mx.Length)
                    ' bt_kc(1) sums the inward value and bt_kc(2) sums the outward value for the
                    ' closing totals row.
                    Dim bt_kc(2) As Double
                    Dim lx_guid As String
                    Dim api_name As String
                    Dim str_js As String
                    ReportHelpers.FillArrayRange(bt_kc, 0, 0)
                    Try
                        bt_gap(1) = StringTable.LookupString17194
                        bt_gap(2) = StringTable.LookupString17204
                        bt_gap(3) = StringTable.LookupString17196
                        bt_gap(4) = StringTable.LookupString17195
                        bt_gap(5) = StringTable.LookupString17193
                        bt_gap(6) = StringTable.GetString8915
                        bt_gap(7) = StringTable.StringAt23185
                        bt_gap(8) = StringTable.CachedStringAt18895
                        bt_gap(9) = StringTable.CachedString18399
                        bt_gap(10) = StringTable.GetString8918
                        bt_gap(11) = StringTable.LookupString17197
                        MainForm.Reports.AddTitleRows(bt, StringTable.StringAt32746, False, StringTable.EmptyText, False, False)
                        ' Three header rows take values from DataHelpers.TargetObject under the
                        ' header keys. Each passes through PadText at width 8 and is then trimmed.
                        bt.Add(New Object() {StringTable.StringAt32621, DataHelpers.PadText(DataHelpers.TargetObject(DataHelpers.HeaderKey1), 8, " "c).Trim})
                        bt.Add(New Object() {StringTable.StringAt32622, DataHelpers.PadText(DataHelpers.TargetObject(DataHelpers.HeaderKey2), 8, " "c).Trim})
                        bt.Add(New Object() {StringTable.StringAt32623, DataHelpers.PadText(DataHelpers.TargetObject(DataHelpers.HeaderKey3), 8, " "c).Trim})
                        lx_guid = StringTable.EmptyText
                        api_name = StringTable.EmptyText
                        str_js = StringTable.EmptyText
                        ' The WHERE text is built piece by piece. The first piece starts the
                        ' clause, and later ones use a joining prefix.
                        If TxtGoodsNm.Text.Trim <> StringTable.EmptyText Then str_js = str_js & StringTable.StringAt32747 & col_zd(1)
                        If TxtPartyNm.Text.Trim <> StringTable.EmptyText Then
                            ' If a goods filter is already present, the party filter is joined
                            ' with CachedText1235. Otherwise it opens with GetString11844.
                            If str_js <> StringTable.EmptyText Then
                                str_js = str_js & StringTable.CachedText1235 & col_Key(1)
                            Else
                                str_js = str_js & StringTable.GetString11844 & col_Key(1)
                            End If
                        End If

                        ' Three date cases: both bounds, only a from date, only a to date. Each
                        ' one opens the clause with GetString1053 when nothing precedes it, and
                        ' adds GetString1052 otherwise. Val turns the saved date text into a
                        ' number for the SQL.
                        If Not DateHelper.IsBlankDateValue(rq(1)) And Not DateHelper.IsBlankDateValue(rq(2)) Then
                            If str_js = StringTable.EmptyText Then
                                str_js = StringTable.GetString1053
                            Else
                                str_js = str_js + StringTable.GetString1052
                            End If
                            str_js = str_js & StringTable.CachedStringAt18899 & Val(rq(1)) & StringTable.CachedStringAt18900 & Val(rq(2))
                        ElseIf Not DateHelper.IsBlankDateValue(rq(1)) Then
                            If str_js = StringTable.EmptyText Then
                                str_js = StringTable.GetString1053
                            Else
                                str_js = str_js + StringTable.GetString1052
                            End If
                            str_js = str_js & StringTable.CachedStringAt18899 & Val(rq(1))
                        ElseIf Not DateHelper.IsBlankDateValue(rq(2)) Then
                            If str_js = StringTable.EmptyText Then
                                str_js = StringTable.GetString1053
                            Else
                                str_js = str_js + StringTable.GetString1052
                            End If
                            str_js = str_js & StringTable.CachedStringAt18901 & Val(rq(2))
                        End If

                        ' The in-register and out-register buttons limit rows to entry type
                        ' Choice09 or Choice10. Neither checked keeps both.
                        If rdInReg.Checked = True Then
                            str_js = str_js + (IIf(str_js.Trim = StringTable.EmptyText, StringTable.GetString1053, StringTable.GetString1052) & StringTable.CachedStringAt18902 & BalanceTools.Choice09)
                        ElseIf rdOutReg.Checked = True Then
                            str_js = str_js + (IIf(str_js.Trim = StringTable.EmptyText, StringTable.GetString1053, StringTable.GetString1052) & StringTable.CachedStringAt18902 & BalanceTools.Choice10)
                        End If
                        DataHelpers.Db.Command = New OleDb.OleDbCommand(StringTable.StringAt32748 + str_js + StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                        ' The catch rethrows, so a failed query reaches the outer handler, which
                        ' closes the command and shows the error.
                        Try
                            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
                        Catch ex As Exception
                            Throw
                        End Try

                        While DataHelpers.Db.Reader.Read = True
                            ' A failure on one row shows a message and the loop goes on with the
                            ' next row.
                            Try

                                ' A row is written only when ValidateInput returns True. The
                                ' values lx_guid and api_name hold afterwards become the date
                                ' column and the name column.
                                If ValidateInput(lx_guid, rq, CInt(col_Key(1)), api_name, StringTable.EmptyText) Then
                                    ReDim bt_mx(bt_mx.Length - 1)
                                    bt_mx(0) = DateHelper.FormatMonthDay(lx_guid)
                                    ' For Choice09 entries the subtype picks one of three labels
                                    ' (Choice87, Choice88, other). For other entries Choice89 and
                                    ' all else each get their own label.
                                    bt_mx(1) = IIf(DataHelpers.Db.Reader(StringTable.EntryTypeColumn) = BalanceTools.Choice09, IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice87, StringTable.LookupString17176, IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice88, StringTable.CachedStringAt18908, StringTable.LookupString17177)), IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice89, StringTable.ResourceString14269, StringTable.ResourceString14264))
                                    ' The item name gets a note suffix, framed by NotePrefix and
                                    ' GetStringSlot2359, only when the cleaned note is not empty.
                                    bt_mx(2) = DataHelpers.PadText((DataHelpers.Db.Reader(StringTable.LookupString18744)), 25, " "c).Trim & IIf(DataHelpers.CleanText(DataHelpers.Db.Reader(StringTable.LookupString18747)) <> StringTable.EmptyText, StringTable.NotePrefix & DataHelpers.CleanText(DataHelpers.Db.Reader(StringTable.LookupString18747)) & StringTable.GetStringSlot2359, StringTable.EmptyText)
                                    bt_mx(3) = DataHelpers.PadText(api_name, 26, " "c)
                                    bt_mx(4) = DataHelpers.PadText(DataHelpers.Db.Reader(StringTable.CachedStringAt18914), 12, " "c)
                                    bt_mx(5) = DataHelpers.PadText(DataHelpers.Db.Reader(StringTable.UnitColumn), 8, " "c)
                                    bt_mx(6) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetString823), StringTable.LookupString15360)
                                    ' Choice10 rows show a negated quantity and put their value in
                                    ' column 10. Otherwise the value goes in column 9. With
                                    ' quantity 4 and rate 3, a Choice10 row shows −4 and −12, and
                                    ' bt_kc(2) grows by 4 × 3 = 12.
                                    If DataHelpers.Db.Reader(StringTable.EntryTypeColumn) = BalanceTools.Choice10 Then
                                        bt_mx(7) = ReportHelpers.FormatNumberValue(-DataHelpers.Db.Reader(StringTable.GetStringSlot2452), StringTable.CachedString29274)
                                        bt_mx(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedText6073), StringTable.RateFormat)
                                        bt_mx(9) = StringTable.EmptyText
                                        bt_mx(10) = ReportHelpers.FormatNumberValue(-DataHelpers.Db.Reader(StringTable.GetStringSlot2452) * DataHelpers.Db.Reader(StringTable.CachedText6073), StringTable.CachedText1523)
                                        bt_kc(2) = bt_kc(2) + DataHelpers.Db.Reader(StringTable.GetStringSlot2452) * DataHelpers.Db.Reader(StringTable.CachedText6073)
                                    Else
                                        bt_mx(7) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2452), StringTable.CachedString29274)
                                        bt_mx(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedText6073), StringTable.RateFormat)
                                        bt_mx(9) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2452) * DataHelpers.Db.Reader(StringTable.CachedText6073), StringTable.CachedText1523)
                                        bt_mx(10) = StringTable.EmptyText
                                        bt_kc(1) = bt_kc(1) + DataHelpers.Db.Reader(StringTable.GetStringSlot2452) * DataHelpers.Db.Reader(StringTable.CachedText6073)
                                    End If
                                    bt_hz.Add(bt_mx)
                                End If
                            Catch ex As Exception
                                MsgBox(Err.Description, MsgBoxStyle.Critical)
                            End Try
                        End While
                        DataHelpers.CloseCommand(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)

                        ' The totals row is added only when at least one detail row exists.
                        ' Columns 0–8 are blank, column 9 holds the inward sum and column 10 the
                        ' outward sum.
                        If bt_hz.Count > 0 Then
                            ReDim bt_mx(bt_mx.Length - 1)
                            bt_mx(0) = StringTable.EmptyText
                            bt_mx(1) = StringTable.EmptyText
                            bt_mx(2) = StringTable.EmptyText
                            bt_mx(3) = StringTable.EmptyText
                            bt_mx(4) = StringTable.EmptyText
                            bt_mx(5) = StringTable.EmptyText
                            bt_mx(6) = StringTable.EmptyText
                            bt_mx(7) = StringTable.EmptyText
                            bt_mx(8) = StringTable.EmptyText
                            bt_mx(9) = ReportHelpers.FormatNumberValue(bt_kc(1), StringTable.CachedText1523)
                            bt_mx(10) = ReportHelpers.FormatNumberValue(bt_kc(2), StringTable.CachedText1523)
                            bt_hz.Add(bt_mx)
                        End If

                        bt_gap(0) = bt_hz
                        bt.Add(New Object() {StringTable.LookupString17190, bt_gap.Clone})
                        bt_hz = New ArrayList
                    Catch ex As Exception
                        DataHelpers.CloseCommand(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                        MsgBox(Err.Description, MsgBoxStyle.Critical)
                    End Try

                    ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(bt, ReportHelpers.OutputBuffer)

                Case Else

                    ' The template name depends on the kind. Kind 2 uses the base name, and kind 3
                    ' adds CachedStringAt18916 before the common ending.
                    ReportHelpers.OutputBuffer = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplatePath + StringTable.StringAt32749 & IIf(lb = 2, StringTable.EmptyText, StringTable.CachedStringAt18916) & StringTable.CachedStringAt18835)

                    Dim bt = New ArrayList
                    Dim bt_hz = New ArrayList
                    ' Kind 2 has two columns (name, net). Kind 3 has five (name, opening, in, out,
                    ' net). bt_gap has one slot more than the column count.
                    Dim bt_mx(IIf(lb = 2, 1, 4))
                    Dim bt_gap(bt_mx.Length)
                    Dim js = 0.0
                    bt_gap(1) = StringTable.CachedStringAt18917
                    If lb = 2 Then
                        bt_gap(2) = StringTable.CachedStringAt18918
                    Else
                        bt_gap(2) = StringTable.CachedStringAt18919
                        bt_gap(3) = StringTable.CachedStringAt18920
                        bt_gap(4) = StringTable.CachedStringAt18921
                        bt_gap(5) = StringTable.CachedStringAt18918
                    End If

                    MainForm.Reports.AddTitleRows(bt, StringTable.StringAt32750, False, StringTable.EmptyText, False, False)
                    _command = New OleDb.OleDbCommand(StringTable.StringAt32751 & IIf(TxtGoodsNm.Text.Trim <> StringTable.EmptyText, StringTable.GetString1046 & col_zd(1), StringTable.EmptyText), DataHelpers.Db.connectionString)
                    _reader = _command.ExecuteReader

                    While _reader.Read
                        If mxb_zb = 1 Then
                            ' A fresh row array is needed for every row, for the same shared-array
                            ' reason as in the closing-stock table.
                            ReDim bt_mx(bt_mx.Length - 1)
                            bt_mx(0) = DataHelpers.PadText(_reader(StringTable.LookupString18744), 25, " "c)
                            If lb = 2 Then
                                ' For kind 2 the net uses CachedStringAt18908 and
                                ' ResourceString14269 in place of ResourceString14268 and
                                ' DeductionColumn.
                                js = _reader(StringTable.ResourceString14267) + _reader(StringTable.GetString842) + _reader(StringTable.ResourceString14273) + _reader(StringTable.ResourceString14265) + _reader(StringTable.CachedStringAt18908) - _reader(StringTable.ResourceString14264) - _reader(StringTable.ResourceString14272) - _reader(StringTable.ResourceString14266) - _reader(StringTable.ResourceString14269)
                                ' A zero value prints CachedText1435 left-padded to 12 instead of
                                ' a number, so blank cells keep the column width.
                                bt_mx(1) = IIf(js <> 0, ReportHelpers.FormatNumberValue(js, StringTable.CachedStringAt18892), DataHelpers.PadTextLeft(StringTable.CachedText1435, 12, " "c))
                            Else
                                bt_mx(1) = IIf(_reader(StringTable.ResourceString14267) <> 0, ReportHelpers.FormatNumberValue(_reader(StringTable.ResourceString14267), StringTable.CachedStringAt18892), DataHelpers.PadTextLeft(StringTable.CachedText1435, 12, " "c))
                                ' In and out are the same column groups as in the closing-stock
                                ' table, each replaced by the padded placeholder when zero.
                                bt_mx(2) = IIf((_reader(StringTable.GetString842) + _reader(StringTable.ResourceString14265) + _reader(StringTable.ResourceString14273) - _reader(StringTable.DeductionColumn)) <> 0, ReportHelpers.FormatNumberValue(_reader(StringTable.GetString842) + _reader(StringTable.ResourceString14265) + _reader(StringTable.ResourceString14273) - _reader(StringTable.DeductionColumn), StringTable.CachedStringAt18892), DataHelpers.PadTextLeft(StringTable.CachedText1435, 12, " "c))
                                bt_mx(3) = IIf((_reader(StringTable.ResourceString14264) + _reader(StringTable.ResourceString14266) + _reader(StringTable.ResourceString14272) - _reader(StringTable.ResourceString14268)) <> 0, ReportHelpers.FormatNumberValue(_reader(StringTable.ResourceString14264) + _reader(StringTable.ResourceString14266) + _reader(StringTable.ResourceString14272) - _reader(StringTable.ResourceString14268), StringTable.CachedStringAt18892), DataHelpers.PadTextLeft(StringTable.CachedText1435, 12, " "c))
                                ' The net adds CachedStringAt18908 to the inward side, so it need
                                ' not equal opening + in − out as shown.
                                js = _reader(StringTable.ResourceString14267) + _reader(StringTable.GetString842) + _reader(StringTable.ResourceString14273) + _reader(StringTable.ResourceString14265) + _reader(StringTable.CachedStringAt18908) - _reader(StringTable.ResourceString14264) - _reader(StringTable.ResourceString14272) - _reader(StringTable.ResourceString14266) - _reader(StringTable.DeductionColumn)
                                bt_mx(4) = IIf(js <> 0, ReportHelpers.FormatNumberValue(js, StringTable.CachedStringAt18892), DataHelpers.PadTextLeft(StringTable.CachedText1435, 12, " "c))
                            End If
                            bt_hz.Add(bt_mx)
                        End If
                    End While

                    DataHelpers.CloseCommand(_command, _reader, Nothing)

                    bt_gap(0) = bt_hz
                    bt.Add(New Object() {StringTable.LookupString18766, bt_gap})

                    ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(bt, ReportHelpers.OutputBuffer)
            End Select
        Else
            Select Case lb
                Case 6
                    If (gys_id = 2) Then
                        ' Closing stock without the summary option is delegated to the
                        ' five-argument BuildReport overload.
                        msg = BuildReport(Me.Handle, col_zd, col_Key, rq, lb)
                    Else
                        Dim lx As Integer = IIf(RdLowest.Checked = True, 2, IIf(RdHighest.Checked = True, 3, IIf(RdLatest.Checked = True, 4, IIf(RdMaster.Checked = True, 5, 1))))
                        ' The heading line is built first because its length, stored in msg, sets
                        ' the width of every centred title and rule line.
                        str_line = DataHelpers.PadText(StringTable.StringAt6579, 27, " "c)
                        str_line = str_line + StringTable.StringAt32752
                        str_line = str_line + StringTable.StringAt32753
                        str_line = str_line + StringTable.StringAt32754
                        str_line = str_line + StringTable.StringAt32755
                        str_line = str_line + StringTable.StringAt32756
                        str_line = str_line + StringTable.StringAt32757
                        msg = Len(str_line)
                        ' Slots 1..6 hold the company title, report name, period line, a rule, the
                        ' heading and a rule. Slot 0 is unused.
                        title_arr = New Object(6) {}
                        If ReportHelpers.HeaderPrefix <> StringTable.EmptyText Then
                            ' With a header prefix set, the company title is centred over half the
                            ' width (msg / 2; 120 gives 60) and framed by the prefix and suffix.
                            title_arr(1) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(DataHelpers.NormalizeTitle(DataHelpers.SettingsStore(DataHelpers.SettingsKey)), msg / 2) & ReportHelpers.HeaderSuffix
                        Else
                            title_arr(1) = DataHelpers.CenterText(DataHelpers.NormalizeTitle(DataHelpers.SettingsStore(DataHelpers.SettingsKey)), msg)
                        End If
                        title_arr(2) = DataHelpers.CenterText(StringTable.StringAt32744, msg)
                        ' The period line joins three formatted period dates: NextPeriodStart,
                        ' PeriodStart and PeriodEnd.
                        title_arr(3) = DataHelpers.CenterText(StringTable.LazyStringAt32326 & DataHelpers.FormatPeriodDate(DataHelpers.NextPeriodStart, True) & StringTable.LazyStringAt32327 & DataHelpers.FormatPeriodDate(DataHelpers.PeriodStart, True) & StringTable.GetCachedString7956 & DataHelpers.FormatPeriodDate(DataHelpers.PeriodEnd, True), msg)
                        title_arr(4) = DataHelpers.RepeatText(StringTable.CachedText1435, msg)
                        title_arr(5) = str_line
                        title_arr(6) = DataHelpers.RepeatText(StringTable.CachedText1435, msg)
                        ReportHelpers.WriteNestedItems(title_arr, ReportHelpers.LineCount)
                        ze = 0
                        ' The goods ID is appended without the empty-text check used by the
                        ' template query.
                        _command = New OleDb.OleDbCommand(StringTable.CachedString14887 & col_zd(1), DataHelpers.Db.connectionString)
                        _reader = _command.ExecuteReader
                        While _reader.Read
                            ' WriteDetailRow gets ze and lx for each row, along with the title
                            ' array and page and line counters, so page breaks can repeat the
                            ' heading.
                            ret = WriteDetailRow(Me.Handle, title_arr, ReportHelpers.PageNumber, ReportHelpers.LineCount, ze, lx)
                        End While
                        DataHelpers.CloseCommand(_command, _reader, Nothing)
                        ' The closing block is a rule, then the total ze right-aligned to width
                        ' msg, then another rule.
                        ReportHelpers.AppendToBuffer(Me.Handle, title_arr(4))
                        str_line = DataHelpers.PadTextLeft(ReportHelpers.FormatNumberValue(ze, StringTable.CachedString18257), msg, " "c)
                        ReportHelpers.AppendToBuffer(Me.Handle, str_line)
                        ReportHelpers.AppendToBuffer(Me.Handle, title_arr(4))
                    End If

                Case 4
                    msg = BuildReport(Me.Handle, col_zd, col_Key, rq, lb)
                Case 5
                    msg = BuildReport(Me.Handle, col_zd, col_Key, rq, lb)
                Case 1
                    msg = PrintReport(Me.Handle, col_zd, col_Key, mxb_zb, zb_spzk, rq)
                Case Else
                    ' col_cnt is the top index of the goods ID array, handed to WriteDetailRow.
                    col_cnt = col_zd.Length - 1
                    title_arr = BuildPageArray(lb, mxb_jlts, kucun_ly.Length, ReportHelpers.PageNumber)
                    ' Slot 4 of the page array sets the width of the closing rule line.
                    msg = Len(title_arr(4))
                    ReportHelpers.WriteNestedItems(title_arr, ReportHelpers.LineCount)
                    _command = New OleDb.OleDbCommand(StringTable.ResourceString14258 & col_zd(1), DataHelpers.Db.connectionString)
                    _reader = _command.ExecuteReader
                    While _reader.Read
                        ret = WriteDetailRow(Me.Handle, mxb_jlts, lb, title_arr, ReportHelpers.PageNumber, ReportHelpers.LineCount, col_cnt, kh_id, kucun_ly)
                    End While
                    DataHelpers.CloseCommand(_command, _reader, Nothing)
                    ReportHelpers.AppendToBuffer(Me.Handle, title_arr(4))
                    ' With mxb_jlts = 2 a legend follows. Each entry of kucun_ly from index 1 is
                    ' listed with its number and a name looked up by LookupScalar, padded to 35.
                    If mxb_jlts = 2 Then
                        For idx = 1 To kucun_ly.Length - 1
                            str_line = ReportHelpers.FormatNumberValue(idx, StringTable.CachedString29252) & StringTable.LazyStringAt32216
                            str_line = str_line + DataHelpers.PadText(DataHelpers.LookupScalar(DataHelpers.Accessor.Connection, StringTable.LazyStringAt32217 & kucun_ly(idx), True), 35, " "c)
                            ReportHelpers.AppendToBuffer(Me.Handle, str_line)
                        Next
                    End If
            End Select
        End If

        Return True
    End Function

End Class
End Namespace
