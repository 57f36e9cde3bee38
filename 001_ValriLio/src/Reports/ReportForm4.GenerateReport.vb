Imports System.Reflection
Imports Microsoft.Office.Interop
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    Public Sub GenerateReport()

        Dim dtp_s0 As String = StringTable.EmptyText
        Dim xlApp As Excel.Application = Nothing

        Try

            Dim ip_filen As String = DataHelpers.OutputFolder & StringTable.StringAt17875 & IIf(DataHelpers.SettingsStore(DataHelpers.ReportModeKey) = StringTable.GetString1018, StringTable.StringAt17876, StringTable.CachedText1466) & StringTable.CachedText1435 & DataHelpers.SettingsStore(DataHelpers.UnitNameKey) & StringTable.ReportFileSuffix
            Dim template As String = DataHelpers.TemplateFolder + StringTable.StringAt17877
            '创建Application对象
            xlApp = New Excel.Application
            Dim xlWorkBook As Excel.Workbook = Nothing
            Dim xlWorkSheet As Excel.Worksheet = Nothing

            '打开的起始行
            Dim row_base As Integer = 5


            Dim i As Integer = 0

            'SQL读取
            Dim r_sqlcmd As OleDb.OleDbCommand = Nothing
            Dim r_sqldr As OleDb.OleDbDataReader = Nothing

            ReDim _periodTotals(6), _periodTaxes(6), _periodCounts(6), _periodDiscounts(6), _periodIgst(6), _periodCgst(6), _periodSgst(6), _periodCess(6), _periodExempt(6), _periodNil(6), _periodInvoices(6), _periodNonGst(6), _periodNotes(6), _periodRates(6), _periodReverse(6), _periodAdjust(6), _periodCredit(6), _periodDebit(6)
            ReDim _yearTotals(4), _yearTaxes(4), _yearCounts(4), _yearDiscounts(4), _yearIgst(4), _yearCgst(4), _yearSgst(4), _yearCess(4), _yearExempt(4), _yearNil(4), _yearNonGst(4), _yearInvoices(4), _yearNotes(4), _yearRates(4), _yearReverse(4)

            '打开模板文件
            xlApp.Workbooks.Open(template)
            xlWorkBook = xlApp.Workbooks(1)

            If DataHelpers.SettingsStore(DataHelpers.ReportModeKey) = StringTable.GetString1018 Then

                xlWorkSheet = xlWorkBook.Worksheets(StringTable.GetCachedString9574)

                Try
                    xlWorkSheet.Cells(7, StringTable.CachedText1209).Value = DataHelpers.RunCounter & StringTable.CachedText1480 & DataHelpers.RunCounter + 1
                    xlWorkSheet.Cells(8, StringTable.CachedText1209).Value = DataHelpers.SettingsStore(DataHelpers.UnitNameKey)
                    xlWorkSheet.Cells(9, StringTable.CachedText1209).Value = DataHelpers.SettingsStore(DataHelpers.PreparerKey)
                    xlWorkSheet.Cells(11, StringTable.CachedText1438).Value = StringTable.GetString1070 & DataHelpers.RunCounter & StringTable.StringAt17878 & DataHelpers.RunCounter + 1
                Catch ex As Exception

                End Try

                Try

                    dtp_s0 = StringTable.StringAt7215

                    My.Forms.ProgressForm.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt17739 & dtp_s0, True))
                    My.Forms.ProgressForm.Start(StringTable.StringAt17879)

                    r_sqlcmd = New OleDb.OleDbCommand(StringTable.StringAt17740 & dtp_s0 & StringTable.QueryTail, DataHelpers.ConnectionHolder2.connectionString)
                    r_sqldr = r_sqlcmd.ExecuteReader

                    Do While r_sqldr.Read
                        If r_sqldr.Item(StringTable.GetStringSlot2364) = 2 Then
                            If r_sqldr.Item(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1437 Then
                                Call AccumulateTotals(_periodCgst, r_sqldr)
                            Else
                                Call AccumulateTotals(_periodCess, r_sqldr)
                            End If
                        ElseIf r_sqldr.Item(StringTable.GetStringSlot2364) = 1 Then
                            If r_sqldr.Item(StringTable.GetStringSlot2366) = 2 Or r_sqldr.Item(StringTable.GetStringSlot2366) = 5 Then
                                Call AccumulateTotals(_reverseChargeAmounts, r_sqldr)
                            Else
                                Call AccumulateTotals(_periodDebit, r_sqldr)
                            End If

                        End If
                    Loop

                    r_sqldr.Close()
                    r_sqlcmd.Dispose()

                    My.Forms.ProgressForm.Close()

                Catch ex As Exception
                    If r_sqldr IsNot Nothing AndAlso Not r_sqldr.IsClosed Then r_sqldr.Close()
                    If r_sqlcmd IsNot Nothing Then r_sqlcmd.Dispose()
                    My.Forms.ProgressForm.Close()
                    Throw
                End Try

                Try

                    dtp_s0 = StringTable.StringAt7215

                    My.Forms.ProgressForm.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17548 & dtp_s0, True))
                    My.Forms.ProgressForm.Start(StringTable.StringAt17879)

                    r_sqlcmd = New OleDb.OleDbCommand(StringTable.TextEntry17549 & dtp_s0 & StringTable.QueryTail, DataHelpers.ConnectionHolder2.connectionString)
                    r_sqldr = r_sqlcmd.ExecuteReader

                    Do While r_sqldr.Read
                        If r_sqldr.Item(StringTable.GetStringSlot2364) = 2 Then
                            If r_sqldr.Item(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1437 Then
                                Call AccumulateTotals(_periodIgst, r_sqldr)
                            Else
                                If r_sqldr(StringTable.TextEntry17525) = 2 Then Call AccumulateTotals(_periodSgst, r_sqldr)
                            End If
                        ElseIf r_sqldr.Item(StringTable.GetStringSlot2388) = 2 Then
                            If r_sqldr.Item(StringTable.StringAt7202).ToString.Trim <> StringTable.EmptyText Then
                                Call AccumulateTotals(_periodReverse, r_sqldr)
                            Else
                                Call AccumulateTotals(_periodAdjust, r_sqldr)
                            End If
                        ElseIf r_sqldr.Item(StringTable.GetStringSlot2366) = 3 Then
                            Dim cmd0 As New OleDb.OleDbCommand(StringTable.StringAt7187 & BalanceTools.Choice80 & StringTable.StringAt7263 & r_sqldr.Item(StringTable.GetStringSlot2343) & StringTable.StringAt17880, DataHelpers.ConnectionHolder2.connectionString)
                            Dim dr0 As OleDb.OleDbDataReader = cmd0.ExecuteReader
                            Try

                            Do While dr0.Read
                                If DataHelpers.QueryScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetStringSlot2439 & dr0.Item(StringTable.KeyFieldName), True) = 0 Then
                                    _periodNotes(1) += dr0.Item(StringTable.GetStringSlot2460)
                                    _periodNotes(4) += dr0.Item(StringTable.CountFieldName)
                                    _periodNotes(5) += dr0.Item(StringTable.GetStringSlot2476)
                                    _periodNotes(6) += dr0.Item(StringTable.GetStringSlot2478)
                                Else
                                    _periodRates(1) += dr0.Item(StringTable.GetStringSlot2460)
                                    _periodRates(4) += dr0.Item(StringTable.CountFieldName)
                                    _periodRates(5) += dr0.Item(StringTable.GetStringSlot2476)
                                    _periodRates(6) += dr0.Item(StringTable.GetStringSlot2478)
                                End If
                            Loop

                            Finally
                                dr0.Close()
                                cmd0.Dispose()
                            End Try

                        Else
                            If r_sqldr.Item(StringTable.StringAt7202).ToString.Trim <> StringTable.EmptyText Then
                                Call AccumulateTotals(_periodCredit, r_sqldr)
                            End If
                        End If
                    Loop

                    r_sqldr.Close()
                    r_sqlcmd.Dispose()

                    My.Forms.ProgressForm.Close()
                Catch ex As Exception
                    If r_sqldr IsNot Nothing AndAlso Not r_sqldr.IsClosed Then r_sqldr.Close()
                    If r_sqlcmd IsNot Nothing Then r_sqlcmd.Dispose()
                    My.Forms.ProgressForm.Close()
                    Throw
                End Try

                Try
                    Dim a() As String = {StringTable.EmptyText, StringTable.CachedText1209, StringTable.LazyString2147, StringTable.CachedText1438, StringTable.CachedText1211, StringTable.ColumnText5, StringTable.GetString13969}
                    Dim a1(a.Length - 1) As Double
                    Dim a2(a.Length - 1) As Double

                    xlWorkSheet.Cells(18, a(1)).Value = _periodDebit(6)
                    xlWorkSheet.Cells(18, a(2)).Value = ImportModule.RecordValues(ImportModule.CurrentIndex)
                    xlWorkSheet.Cells(18, a(3)).Value = _periodDebit(2)
                    xlWorkSheet.Cells(18, a(4)).Value = _periodDebit(3)

                    xlWorkSheet.Cells(19, a(1)).Value = _reverseChargeAmounts(6)
                    xlWorkSheet.Cells(19, a(2)).Value = ImportModule.RecordValues(ImportModule.CurrentIndex)
                    xlWorkSheet.Cells(19, a(3)).Value = _reverseChargeAmounts(2)
                    xlWorkSheet.Cells(19, a(4)).Value = _reverseChargeAmounts(3)

                    For i = 1 To 5
                        If i = 3 Or i = 4 Or i = 5 Then
                            xlWorkSheet.Cells(24, a(i + 1)).Value = _periodReverse(i)
                            xlWorkSheet.Cells(25, a(i + 1)).Value = _periodAdjust(i)
                            xlWorkSheet.Cells(27, a(i + 1)).Value = _periodReverse(i) + _periodAdjust(i) + _periodRates(i)
                            xlWorkSheet.Cells(29, a(i + 1)).Value = _periodCredit(i)
                        Else
                            xlWorkSheet.Cells(24, a(i)).Value = _periodReverse(i)
                            xlWorkSheet.Cells(25, a(i)).Value = _periodAdjust(i)
                            xlWorkSheet.Cells(27, a(i)).Value = _periodReverse(i) + _periodAdjust(i) + _periodRates(i)
                            xlWorkSheet.Cells(29, a(i)).Value = _periodCredit(i)
                        End If

                        If i = 1 Then
                            xlWorkSheet.Cells(26, a(i)).Value = _periodRates(i)
                            xlWorkSheet.Cells(30, a(i)).Value = _periodNotes(i)
                            xlWorkSheet.Cells(44, a(i + 1)).Value = _periodCgst(6)
                            xlWorkSheet.Cells(45, a(i + 1)).Value = _periodCess(6)
                            xlWorkSheet.Cells(46, a(i + 1)).Value = _periodIgst(6)
                            xlWorkSheet.Cells(47, a(i + 1)).Value = _periodSgst(6)
                        Else
                            If i = 4 Or i = 5 Then
                                xlWorkSheet.Cells(26, a(i + 1)).Value = _periodRates(i)
                                xlWorkSheet.Cells(30, a(i + 1)).Value = _periodNotes(i)
                            End If
                            xlWorkSheet.Cells(44, a(i + 1)).Value = _periodCgst(i)
                            xlWorkSheet.Cells(45, a(i + 1)).Value = _periodCess(i)
                            xlWorkSheet.Cells(46, a(i + 1)).Value = _periodIgst(i)
                            xlWorkSheet.Cells(47, a(i + 1)).Value = _periodSgst(i)
                        End If

                    Next

                Catch ex As Exception : End Try

            Else

                Dim ArrCoy As New ArrayList, ArrBn As New ArrayList

                Try
                    dtp_s0 = StringTable.StringAt7215

                    My.Forms.ProgressForm.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt17739 & dtp_s0, True))
                    My.Forms.ProgressForm.Start(StringTable.StringAt17881)

                    r_sqlcmd = New OleDb.OleDbCommand(StringTable.StringAt17740 & dtp_s0 & StringTable.QueryTail, DataHelpers.ConnectionHolder2.connectionString)
                    r_sqldr = r_sqlcmd.ExecuteReader

                    Do While r_sqldr.Read

                        If r_sqldr.Item(StringTable.GetStringSlot2364) = 2 Then
                            If r_sqldr.Item(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1437 Then
                                If r_sqldr.Item(StringTable.GetStringSlot2368).ToString <> StringTable.OrgCodeB And r_sqldr.Item(StringTable.GetStringSlot2368).ToString <> StringTable.DecodedText3103 Then
                                    Call AccumulateTotals(_periodCgst, r_sqldr)
                                End If
                                Call LoadRows(r_sqldr, ArrBn, BalanceTools.Choice88, BalanceTools.Choice10)
                            Else
                                If r_sqldr.Item(StringTable.GetStringSlot2368).ToString <> StringTable.OrgCodeB And r_sqldr.Item(StringTable.GetStringSlot2368).ToString <> StringTable.DecodedText3103 Then
                                    Call AccumulateTotals(_periodCess, r_sqldr)
                                End If
                                Call LoadRows(r_sqldr, ArrCoy, BalanceTools.Choice89, BalanceTools.Choice10)
                            End If

                            Dim IsEnt As Boolean = False
                            Try
                                IsEnt = IIf(r_sqldr.Item(StringTable.TextEntry17525).ToString = StringTable.FlagYesText, True, False)
                            Catch
                            End Try

                            If (r_sqldr.Item(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1210 Or r_sqldr.Item(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1434) And IsEnt = False Then
                                Call ComputeTotals(r_sqldr, -1)
                            End If

                        Else
                            If r_sqldr.Item(StringTable.GetStringSlot2388) = 2 Then
                                Call AccumulateTotals(_periodNonGst, r_sqldr)
                            ElseIf (r_sqldr.Item(StringTable.GetStringSlot2366) = 3 Or r_sqldr.Item(StringTable.GetStringSlot2366) = 7) Then
                                If r_sqldr.Item(StringTable.GetStringSlot2368).ToString = StringTable.GetStringSlot2373 Or r_sqldr.Item(StringTable.GetStringSlot2368).ToString = StringTable.GetStringSlot2372 Then
                                    Call AccumulateTotals(_periodExempt, r_sqldr)
                                Else
                                    Call AccumulateTotals(_periodCounts, r_sqldr)
                                End If
                            ElseIf r_sqldr.Item(StringTable.GetStringSlot2366) = 8 Then
                                If r_sqldr.Item(StringTable.GetStringSlot2368).ToString = StringTable.GetStringSlot2373 Or r_sqldr.Item(StringTable.GetStringSlot2368).ToString = StringTable.GetStringSlot2372 Then
                                    Call AccumulateTotals(_periodNil, r_sqldr)
                                Else
                                    Call AccumulateTotals(_periodDiscounts, r_sqldr)
                                End If
                            ElseIf r_sqldr.Item(StringTable.GetStringSlot2366) = 2 Then
                                Call AccumulateTotals(_reverseChargeAmounts, r_sqldr)
                            ElseIf r_sqldr.Item(StringTable.GetStringSlot2366) = 4 Then
                                Call AccumulateTotals(_periodTotals, r_sqldr)
                            ElseIf r_sqldr.Item(StringTable.GetStringSlot2366) = 5 Then
                                Call AccumulateTotals(_noteCounts, r_sqldr)
                            ElseIf r_sqldr.Item(StringTable.GetStringSlot2366) = 6 Then
                                Call AccumulateTotals(_taxRateAmounts, r_sqldr)
                            ElseIf r_sqldr.Item(StringTable.GetStringSlot2368).ToString = StringTable.OrgCodeA Then
                                Call AccumulateTotals(_taxableAmounts, r_sqldr)
                            ElseIf r_sqldr.Item(StringTable.GetStringSlot2368).ToString = StringTable.OrgCodeB Then
                                Call AccumulateTotals(_cgstAmounts, r_sqldr)
                            End If
                            Call LoadRows(r_sqldr, ArrBn, BalanceTools.Choice81, -1)
                        End If
                    Loop

                    r_sqldr.Close()
                    r_sqlcmd.Dispose()

                    My.Forms.ProgressForm.Close()

                Catch ex As Exception : End Try

                Try
                    dtp_s0 = StringTable.StringAt7215

                    My.Forms.ProgressForm.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17548 & dtp_s0, True))
                    My.Forms.ProgressForm.Start(StringTable.StringAt17881)

                    r_sqlcmd = New OleDb.OleDbCommand(StringTable.TextEntry17549 & dtp_s0 & StringTable.QueryTail, DataHelpers.ConnectionHolder2.connectionString)
                    r_sqldr = r_sqlcmd.ExecuteReader

                    Do While r_sqldr.Read

                        If r_sqldr.Item(StringTable.GetStringSlot2364) = 2 Then
                            If r_sqldr.Item(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1437 Then
                                If r_sqldr.Item(StringTable.GetStringSlot2368).ToString <> StringTable.OrgCodeB And r_sqldr.Item(StringTable.GetStringSlot2368).ToString <> StringTable.DecodedText3103 Then
                                    Call AccumulateTotals(_periodIgst, r_sqldr)
                                End If
                                Call LoadRows(r_sqldr, ArrBn, BalanceTools.Choice88, BalanceTools.Choice09)
                            Else
                                If r_sqldr.Item(StringTable.GetStringSlot2368).ToString <> StringTable.OrgCodeB And r_sqldr.Item(StringTable.GetStringSlot2368).ToString <> StringTable.DecodedText3103 Then
                                    Call AccumulateTotals(_periodSgst, r_sqldr)
                                End If
                                Call LoadRows(r_sqldr, ArrCoy, BalanceTools.Choice89, BalanceTools.Choice09)
                            End If

                            If r_sqldr.Item(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1210 Or r_sqldr.Item(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1434 Then
                                Call ComputeTotals(r_sqldr, 1)
                            End If

                        Else
                            If r_sqldr.Item(StringTable.GetStringSlot2388) = 2 Then
                                Call AccumulateTotals(_periodInvoices, r_sqldr)
                            End If

                            Call LoadRows(r_sqldr, ArrCoy, BalanceTools.Choice80, -1)
                            Call ComputeTotals(r_sqldr, 1)
                        End If
                    Loop

                    r_sqldr.Close()
                    r_sqlcmd.Dispose()

                    My.Forms.ProgressForm.Close()

                Catch ex As Exception : End Try

                Try
                    DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.TextEntry17416, DataHelpers.ConnectionHolder2.connectionString)
                    DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader()

                    Do While DataHelpers.ConnectionHolder2.Reader.Read
                        Try
                            Select Case Val(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetCachedString7823).ToString)
                                Case Is <= 3
                                    _yearTotals(0) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1283)
                                    _yearTotals(1) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString3837)
                                    _yearTotals(2) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString3836)
                                    _yearTotals(3) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString4681)
                                    If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2388) = 2 Then
                                        If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt7202).ToString.Trim <> StringTable.EmptyText Then
                                            _yearIgst(0) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1283)
                                            _yearIgst(1) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString3837)
                                            _yearIgst(2) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString3836)
                                            _yearIgst(3) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString4681)
                                        Else
                                            _yearCess(0) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1283)
                                            _yearCess(1) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString3837)
                                            _yearCess(2) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString3836)
                                            _yearCess(3) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString4681)
                                        End If
                                    Else
                                        _yearReverse(0) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1283)
                                        _yearReverse(1) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString3837)
                                        _yearReverse(2) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString3836)
                                        _yearReverse(3) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString4681)
                                    End If
                            End Select
                            If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2388) = 2 Then
                                _periodInvoices(1) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString732)
                                _periodInvoices(2) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString3837)
                                _periodInvoices(3) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1283)
                                _periodInvoices(4) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString3836)
                                _periodInvoices(5) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString4681)
                                _periodInvoices(6) += DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString8640)
                            End If
                        Catch
                            Throw
                        End Try
                    Loop
                    DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    Try
                        DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                    Catch : End Try
                End Try

                Try
                    My.Forms.ProgressForm.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17434 & My.Forms.QueryForm.FilterText, True))
                    r_sqlcmd = New OleDb.OleDbCommand(StringTable.TextEntry17436 & My.Forms.QueryForm.FilterText & StringTable.TextEntry17437, DataHelpers.ConnectionHolder2.connectionString)
                    r_sqldr = r_sqlcmd.ExecuteReader

                    Do While r_sqldr.Read
                        Try
                            If Me.IsCountedRecord(r_sqldr.Item(StringTable.CategoryFieldName)) Then

                                If r_sqldr.Item(StringTable.GetStringSlot2388) = 2 Then
                                    _periodInvoices(1) += r_sqldr.Item(StringTable.CachedString732)
                                    _periodInvoices(2) += r_sqldr.Item(StringTable.GetString3837)
                                    _periodInvoices(3) += r_sqldr.Item(StringTable.CachedText1283)
                                    _periodInvoices(4) += r_sqldr.Item(StringTable.GetString3836)
                                    _periodInvoices(5) += r_sqldr.Item(StringTable.GetString4681)
                                    _periodInvoices(6) += r_sqldr.Item(StringTable.GetString8640)
                                Else
                                    _periodTaxes(1) += r_sqldr.Item(StringTable.CachedString732)
                                    _periodTaxes(2) += r_sqldr.Item(StringTable.GetString3837)
                                    _periodTaxes(3) += r_sqldr.Item(StringTable.CachedText1283)
                                    _periodTaxes(4) += r_sqldr.Item(StringTable.GetString3836)
                                    _periodTaxes(5) += r_sqldr.Item(StringTable.GetString4681)
                                    _periodTaxes(6) += r_sqldr.Item(StringTable.GetString8640)
                                End If
                            End If

                            My.Forms.ProgressForm.PerformStep()
                        Catch
                            Throw
                        End Try

                    Loop
                    r_sqldr.Close()
                    r_sqlcmd.Dispose()
                Catch
                    If r_sqldr IsNot Nothing AndAlso Not r_sqldr.IsClosed Then r_sqldr.Close()
                    If r_sqlcmd IsNot Nothing Then r_sqlcmd.Dispose()
                    Throw
                End Try

                Dim a() As String = {StringTable.EmptyText, StringTable.LazyString2147, StringTable.CachedText1438, StringTable.CachedText1211, StringTable.ColumnText5, StringTable.GetString13969}
                xlWorkSheet = xlWorkBook.Worksheets(StringTable.GetCachedString9567)

                Try

                    xlWorkSheet.Cells(7, StringTable.CachedText1209).Value = DataHelpers.RunCounter & StringTable.CachedText1480 & DataHelpers.RunCounter + 1
                    xlWorkSheet.Cells(8, StringTable.CachedText1209).Value = DataHelpers.SettingsStore(DataHelpers.UnitNameKey)
                    xlWorkSheet.Cells(9, StringTable.CachedText1209).Value = DataHelpers.SettingsStore(DataHelpers.PreparerKey)

                Catch : End Try

                '开始写
                Try
                    Dim a1(a.Length - 1) As Double
                    Dim a2(a.Length - 1) As Double
                    Dim a3(a.Length - 1) As Double

                    For i = 1 To a.Length - 1
                        a3(i) = 0
                        xlWorkSheet.Cells(16, a(i)).Value = _cgstAmounts(i)
                        xlWorkSheet.Cells(17, a(i)).Value = _taxableAmounts(i)
                        If i = 1 Or i >= 4 Then
                            xlWorkSheet.Cells(18, a(i)).Value = _periodCounts(i)
                            xlWorkSheet.Cells(19, a(i)).Value = _periodDiscounts(i)
                        End If
                        xlWorkSheet.Cells(20, a(i)).Value = _periodTotals(i)
                        xlWorkSheet.Cells(21, a(i)).Value = _periodTaxes(i)
                        xlWorkSheet.Cells(22, a(i)).Value = _periodInvoices(i)

                        a1(i) = _taxableAmounts(i) + _cgstAmounts(i) + _periodCounts(i) + _periodDiscounts(i) + _periodTotals(i) + _periodTaxes(i) + _periodInvoices(i)

                        xlWorkSheet.Cells(23, a(i)).Value = a1(i)

                        xlWorkSheet.Cells(24, a(i)).Value = _periodSgst(i)
                        xlWorkSheet.Cells(25, a(i)).Value = _periodCess(i)
                        a2(i) = _periodSgst(i) + _periodCess(i)

                        xlWorkSheet.Cells(28, a(i)).Value = a2(i)

                        If i = 1 Then
                            xlWorkSheet.Cells(29, a(i)).Value = a1(i) + a2(i)     '合计
                            xlWorkSheet.Cells(31, a(i)).Value = _periodExempt(i)
                            xlWorkSheet.Cells(32, a(i)).Value = _periodNil(i)
                            xlWorkSheet.Cells(34, a(i)).Value = _reverseChargeAmounts(i)
                            xlWorkSheet.Cells(35, a(i)).Value = _noteCounts(i)
                            xlWorkSheet.Cells(36, a(i)).Value = _taxRateAmounts(i)
                        End If
                        xlWorkSheet.Cells(33, a(i)).Value = _periodNonGst(i)
                        a1(i) = _periodExempt(i) + _periodNil(i) + _reverseChargeAmounts(i) + _noteCounts(i) + _taxRateAmounts(i) + _periodNonGst(i)

                        xlWorkSheet.Cells(37, a(i)).Value = a1(i)

                        xlWorkSheet.Cells(38, a(i)).Value = _periodIgst(i)
                        xlWorkSheet.Cells(39, a(i)).Value = _periodCgst(i)
                        a2(i) = _periodIgst(i) + _periodCgst(i)

                        xlWorkSheet.Cells(42, a(i)).Value = a2(i)
                        xlWorkSheet.Cells(43, a(i)).Value = a1(i) + a2(i)     '合计
                        xlWorkSheet.Cells(44, a(i)).Value = Val(xlWorkSheet.Cells(29, a(i)).Value) + Val(xlWorkSheet.Cells(43, a(i)).Value) - Val(xlWorkSheet.Cells(22, a(i)).Value)
                        If i >= 2 Then
                            xlWorkSheet.Cells(49, a(i)).Value = _yearTotals(i - 2)
                            xlWorkSheet.Cells(50, a(i)).Value = _yearNonGst(i - 2)
                            xlWorkSheet.Cells(51, a(i)).Value = _yearInvoices(i - 2)
                            xlWorkSheet.Cells(52, a(i)).Value = _yearNotes(i - 2)
                            xlWorkSheet.Cells(53, a(i)).Value = _yearIgst(i - 2)
                            xlWorkSheet.Cells(54, a(i)).Value = _yearCgst(i - 2)
                            xlWorkSheet.Cells(55, a(i)).Value = _yearSgst(i - 2)
                            xlWorkSheet.Cells(56, a(i)).Value = _yearCess(i - 2)
                            xlWorkSheet.Cells(57, a(i)).Value = _yearExempt(i - 2)
                            xlWorkSheet.Cells(58, a(i)).Value = _yearNil(i - 2)
                            If i = 4 Or i = 5 Then
                                xlWorkSheet.Cells(59, a(i)).Value = _yearTaxes(i - 2)
                                xlWorkSheet.Cells(60, a(i)).Value = _yearCounts(i - 2)
                                xlWorkSheet.Cells(61, a(i)).Value = _yearDiscounts(i - 2)
                                a3(i) += _yearTaxes(i - 2) + _yearCounts(i - 2) + _yearDiscounts(i - 2)

                            End If
                            xlWorkSheet.Cells(62, a(i)).Value = _yearRates(i - 2)
                            xlWorkSheet.Cells(63, a(i)).Value = _yearReverse(i - 2)
                            a3(i) += _yearIgst(i - 2) + _yearCgst(i - 2) + _yearSgst(i - 2)
                            a3(i) += _yearCess(i - 2) + _yearExempt(i - 2) + _yearNil(i - 2)
                            a3(i) += _yearNonGst(i - 2) + _yearInvoices(i - 2) + _yearNotes(i - 2)
                            a3(i) += _yearRates(i - 2) + _yearReverse(i - 2)
                        End If
                        xlWorkSheet.Cells(64, a(i)).Value = a3(i)
                        xlWorkSheet.Cells(65, a(i)).Value = Val(xlWorkSheet.Cells(49, a(i)).Value) - Val(xlWorkSheet.Cells(64, a(i)).Value)
                        xlWorkSheet.Cells(70, a(i)).Value = Val(xlWorkSheet.Cells(64, a(i)).Value) + Val(xlWorkSheet.Cells(69, a(i)).Value)
                        xlWorkSheet.Cells(81, a(i)).Value = Val(xlWorkSheet.Cells(70, a(i)).Value) - Val(xlWorkSheet.Cells(80, a(i)).Value)

                    Next
                Catch
                End Try


                a = {StringTable.EmptyText, StringTable.CachedString700, StringTable.CachedText1208, StringTable.GetString3807, StringTable.CachedText1209, StringTable.LazyString2147, StringTable.CachedText1438, StringTable.CachedText1211, StringTable.ColumnText5, StringTable.GetString13969}
                Try
                    row_base = 141

                    For g1 = 0 To ArrBn.Count - 1
                        For g2 = 1 To a.Length - 1
                            xlWorkSheet.Cells(row_base, a(g2)).Value = ArrBn(g1)(g2)
                        Next
                        row_base += 1
                        If g1 < ArrBn.Count - 1 Then
                            CallByName(xlWorkSheet.Rows(row_base, Missing.Value), StringTable.StringAt17882, CallType.Get).Insert(Excel.XlInsertShiftDirection.xlShiftDown)
                        End If

                    Next
                Catch
                End Try


                REM 空出两行
                Try
                    row_base += 3
                    For g1 = 0 To ArrCoy.Count - 1
                        For g2 = 1 To a.Length - 1
                            xlWorkSheet.Cells(row_base, a(g2)).Value = ArrCoy(g1)(g2)
                        Next
                        row_base += 1
                        If g1 < ArrCoy.Count - 1 Then
                            CallByName(xlWorkSheet.Rows(row_base, Missing.Value), StringTable.StringAt17882, CallType.Get).Insert(Excel.XlInsertShiftDirection.xlShiftDown)
                        End If
                    Next
                Catch
                End Try

            End If


            REM ****保存文件*********************************************
            '保存到新位置
            '删除刚才生成的文件

            Try
                If My.Computer.FileSystem.FileExists(ip_filen) Then My.Computer.FileSystem.DeleteFile(ip_filen)
                xlWorkSheet.SaveAs(ip_filen)
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
            '关闭Workbook并退出进程
            Try
                xlWorkBook.Close()
                xlApp.Quit()
            Catch : End Try
            REM 判断是否生成了文件

            If My.Computer.FileSystem.FileExists(ip_filen) = True Then

                Try
                    MsgBox(StringTable.StringAt17792, MsgBoxStyle.Information)
                    REM 同时清除进度条
                    My.Forms.ProgressForm.Close()
                Catch : End Try

                '短信息标题为带路径的生成的文件全名
                Me.LabelFour.Text = ip_filen
                '长文本信息标题为完成的时间及成功与否的说明
                Me.LabelTwo.Text = StringTable.TextEntry17441 & Format(Now.Date, StringTable.CachedString721) & StringTable.GetString1155 & Now.ToShortTimeString
                REM 打开最开始需要的 在窗口中能显示的信息
                Me.PanelOne.Visible = True
            Else
                '单文件写入填表不成功
                Me.PanelOne.Visible = False
            End If

        Catch ex As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical)
            Try
                If xlApp IsNot Nothing Then
                    xlApp.DisplayAlerts = False
                    xlApp.Quit()
                End If
            Catch : End Try
        Finally
            If xlApp IsNot Nothing Then System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
        End Try

    End Sub

End Class
End Namespace
