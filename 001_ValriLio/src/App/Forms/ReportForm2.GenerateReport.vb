Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
    Partial Public Class ReportForm2
        Inherits Form

        Private Function GenerateReport(options, goodsKey, partyKey, dateRange, reportKind)
            Dim result As Integer = 0
            If reportKind = 6 Then
                BalanceTools.ExportAccumulatedTotals()
                Dim priceMode As Object = 1
                Dim headerDone As Object = False
                Dim rowNo
                ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.StringAt32784())
                Dim reportRows As New ArrayList, tableRows As New ArrayList, row(7), columns(row.Length)
                Dim headerRows As New ArrayList, price As Double = 0, headerRow(1), headerColumns(headerRow.Length)
                '二维数组转成对象数组
                headerColumns(1) = StringTable.LookupString17196() : headerColumns(2) = StringTable.CachedStringAt18929()
                columns(1) = StringTable.LookupString18569() : columns(2) = StringTable.LookupString17194() : columns(3) = StringTable.LookupString17195() : columns(4) = StringTable.LookupString17193() : columns(5) = StringTable.StringAt32785() : columns(6) = StringTable.StringAt32786() : columns(7) = StringTable.CachedString18399() : columns(8) = StringTable.GetString8917()
                '运行。自由追加数据行或表格至数组
                My.Forms.MainForm.AddReportHeader(reportRows, StringTable.StringAt32766(), False, StringTable.BaseText(), False, False)
                Dim totals As Object = New Object(2) {}
                ReportHelpers.FillArrayRange(totals, 0, 0)
                _command = New OleDbCommand(StringTable.OuterQueryText() & IIf((DirectCast(TxtGoodsNm, TextBox).Text.Trim <> StringTable.BaseText()), (StringTable.GetString1046() & goodsKey(1)), StringTable.BaseText()), DataHelpers.Db.connectionString)
                _reader = _command.ExecuteReader
                Do While _reader.Read
                    headerDone = False
                    ReportHelpers.FillArrayRange(totals, 0, 0)
                    DataHelpers.Db.command = New OleDbCommand(StringTable.DetailQueryText() & _reader(StringTable.GetStringSlot2343()) & StringTable.StringAt22904() & BalanceTools.Choice09 & StringTable.StringAt32767(), DataHelpers.Db.connectionString)
                    DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                    DataHelpers.Db.reader.Read()
                    If DataHelpers.Db.reader.HasRows Then
                        If Not headerDone Then
                            ReDim headerRow(1)
                            headerRow(0) = CallByName(DataHelpers.Db.reader(StringTable.LookupString18744()), StringTable.GetCachedString2860(), CallType.Get)
                            If DataHelpers.Db.reader(StringTable.LookupString18747()) <> StringTable.BaseText() Then
                                headerRow(1) = StringTable.NoteOpenText() & DataHelpers.TidyText(DataHelpers.Db.reader(StringTable.LookupString18747())) & StringTable.GetStringSlot2359()
                            Else
                                headerRow(1) = StringTable.BaseText()
                            End If
                            headerRows.Add(headerRow)
                            headerColumns(0) = headerRows : reportRows.Add(New Object() {StringTable.LookupString18766(), headerColumns.Clone})
                            headerRows = New ArrayList : headerDone = True
                        End If
                        rowNo = 1
                        Do
                            ReDim row(0 To row.Length - 1)
                            row(0) = ReportHelpers.FormatNumberValue(rowNo, StringTable.GetString9040())
                            row(1) = DateHelper.FormatMonthDay(DataHelpers.Db.reader(StringTable.DateFieldText()))
                            row(2) = DataHelpers.PadText(DataHelpers.Db.reader(StringTable.LazyStringAt32360()), 26, " "c)
                            row(3) = DataHelpers.PadText(DataHelpers.Db.reader(StringTable.CachedStringAt18914()), 12, " "c)
                            row(4) = DataHelpers.PadText(DataHelpers.Db.reader(StringTable.BatchFieldText()), 8, " "c)
                            row(5) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2452()) - DataHelpers.Db.reader(StringTable.DeductFieldText()), StringTable.CachedString29274())
                            Select Case priceMode
                                Case 2
                                    price = DataHelpers.Db.reader(StringTable.AltPriceFieldText())
                                Case 3
                                    price = _reader(StringTable.CachedStringAt18891())
                                Case Else
                                    price = DataHelpers.Db.reader(StringTable.CachedText6073())
                            End Select
                            row(6) = ReportHelpers.FormatNumberValue(price, StringTable.PriceFormatText())
                            row(7) = ReportHelpers.FormatNumberValue((DataHelpers.Db.reader(StringTable.GetStringSlot2452()) - DataHelpers.Db.reader(StringTable.DeductFieldText())) * price, StringTable.CachedText1523())
                            tableRows.Add(row)
                            rowNo += 1
                            totals(1) += (DataHelpers.Db.reader(StringTable.GetStringSlot2452()) - DataHelpers.Db.reader(StringTable.DeductFieldText()))
                            totals(2) += (DataHelpers.Db.reader(StringTable.GetStringSlot2452()) - DataHelpers.Db.reader(StringTable.DeductFieldText())) * price
                        Loop While DataHelpers.Db.reader.Read
                        DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                        If headerDone Then
                            ReDim row(0 To row.Length - 1)
                            row(0) = StringTable.BaseText() : row(1) = StringTable.BaseText() : row(2) = StringTable.StringAt32787() : row(3) = StringTable.BaseText() : row(4) = StringTable.BaseText()
                            row(5) = ReportHelpers.FormatNumberValue(totals(1), StringTable.CachedStringAt18892())
                            row(6) = StringTable.BaseText()
                            row(7) = ReportHelpers.FormatNumberValue(totals(2), StringTable.CachedText1523())
                            tableRows.Add(row)
                        End If
                        columns(0) = tableRows : reportRows.Add(New Object() {StringTable.LookupString17190(), columns.Clone}) : tableRows = New ArrayList
                    End If
                    DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                Loop
                DataHelpers.CloseReader(_command, _reader, Nothing)
                If rowNo Is Nothing Then
                    ReDim headerRow(1)
                    headerRow(0) = StringTable.BaseText() : headerRow(1) = StringTable.BaseText() : headerRows.Add(headerRow)
                    headerColumns(0) = headerRows : reportRows.Add(New Object() {StringTable.LookupString17190(), headerColumns.Clone})
                    ReDim row(0 To row.Length - 1)
                    row(0) = StringTable.BaseText() : row(1) = StringTable.BaseText() : row(2) = StringTable.BaseText() : row(3) = StringTable.BaseText() : row(4) = StringTable.BaseText()
                    row(5) = StringTable.BaseText() : row(6) = StringTable.BaseText() : row(7) = StringTable.BaseText() : tableRows.Add(row)
                    columns(0) = tableRows : reportRows.Add(New Object() {StringTable.LookupString17190(), columns.Clone})
                End If
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(reportRows, ReportHelpers.OutputBuffer)

            Else
                Dim layout = IIf(reportKind = 4, 2, 1)
                Select Case layout
                    Case 1
                        ReportHelpers.LineCount = 0 : ReportHelpers.PageNumber = 1
                        Dim headerDone As Object = False
                        Dim subRows, subTotal, subRow, usedQty

                        ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.StringAt32788())
                        '运行。自由追加数据行或表格至数组
                        Dim reportRows As New ArrayList, tableRows As New ArrayList, row(18), columns(row.Length)
                        Dim col As Integer = 0
                        '二维数组转成对象数组
                        columns(1) = StringTable.LookupString17194() : columns(2) = StringTable.LookupString17196() : columns(3) = StringTable.StringAt32789() : columns(4) = StringTable.StringAt32790() : columns(5) = StringTable.StringAt32791() : columns(6) = StringTable.StringAt23185() : columns(7) = StringTable.CachedStringAt18895() : columns(8) = StringTable.StringAt32792() : columns(9) = StringTable.GetString8918() : columns(10) = StringTable.Text19471() : columns(11) = StringTable.StringAt32793() : columns(12) = StringTable.StringAt32794() : columns(13) = StringTable.StringAt32795() : columns(14) = StringTable.GetString22639() : columns(15) = StringTable.CachedStringAt18930() : columns(16) = StringTable.StringAt32796() : columns(17) = StringTable.LookupString17197() : columns(18) = StringTable.StringAt32786() : columns(19) = StringTable.GetString8917()
                        My.Forms.MainForm.AddReportHeader(reportRows, StringTable.StringAt32772(), False, StringTable.BaseText(), False, False)
                        reportRows.Add(New Object() {StringTable.StringAt32621(), DataHelpers.PadText(DataHelpers.TargetObject(DataHelpers.ShipperIndex), 8, " "c).Trim})
                        reportRows.Add(New Object() {StringTable.StringAt32622(), DataHelpers.PadText(DataHelpers.TargetObject(DataHelpers.AgentIndex), 8, " "c).Trim})
                        reportRows.Add(New Object() {StringTable.StringAt32623(), DataHelpers.PadText(DataHelpers.TargetObject(DataHelpers.CourierIndex), 8, " "c).Trim})
                        Dim totals As Object = New Object(3) {}, spareTotals As Object = New Object(3) {}
                        ReportHelpers.FillArrayRange(totals, 0, 0)
                        ReportHelpers.FillArrayRange(spareTotals, 0, 0)
                        DataHelpers.Db.command = New OleDbCommand(StringTable.StringAt32797() & BalanceTools.Choice09 & IIf(DirectCast(TxtGoodsNm, TextBox).Text.Trim() <> StringTable.BaseText(), StringTable.GoodsFilterText() & goodsKey(1), StringTable.BaseText()) & IIf(DirectCast(TxtPartyNm, TextBox).Text.Trim() <> StringTable.BaseText(), StringTable.GetString8788() & partyKey(1), StringTable.BaseText()) & StringTable.StringAt32775(), DataHelpers.Db.connectionString)
                        DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                        Do While DataHelpers.Db.reader.Read
                            If DataHelpers.Db.reader(StringTable.DateFieldText()).ToString = StringTable.BaseText() Or Val(DataHelpers.Db.reader(StringTable.DateFieldText()).ToString) >= Val(dateRange(1)) And Val(DataHelpers.Db.reader(StringTable.DateFieldText()).ToString) <= Val(dateRange(2)) Then
                                ReDim row(0 To row.Length - 1)
                                row(0) = DateHelper.FormatMonthDay(DataHelpers.Db.reader(StringTable.DateFieldText()))
                                row(1) = IIf(DataHelpers.Db.reader(StringTable.ResourceString14254()) = BalanceTools.Choice87, StringTable.CachedText1457(), Space(1)) & DataHelpers.PadText(DataHelpers.PadText(DataHelpers.Db.reader(StringTable.LookupString18744()), 20, " "c) + IIf(DataHelpers.Db.reader(StringTable.LookupString18747()).ToString.Trim() = StringTable.BaseText(), StringTable.BaseText(), StringTable.GetStringSlot2350() & DataHelpers.Db.reader(StringTable.LookupString18747()) & StringTable.GetStringSlot2359()), 28, " "c)
                                row(2) = DataHelpers.PadText(DataHelpers.Db.reader(StringTable.LazyStringAt32360()), 13, " "c) : row(3) = DataHelpers.PadText(DataHelpers.Db.reader(StringTable.CachedStringAt18914()), 12, " "c) : row(4) = DataHelpers.PadText(DataHelpers.Db.reader(StringTable.BatchFieldText()), 8, " "c)
                                row(5) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetString823()), StringTable.LookupString15360()) : row(6) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2452()), StringTable.CachedString29274()) : row(7) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.CachedText6073()), StringTable.PriceFormatText()) : row(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2452()) * DataHelpers.Db.reader(StringTable.CachedText6073()), StringTable.CachedText1523())
                                For col = 9 To 16
                                    row(col) = StringTable.BaseText()
                                Next
                                totals(_debitIndex) += DataHelpers.Db.reader(StringTable.GetStringSlot2452()) * DataHelpers.Db.reader(StringTable.CachedText6073())
                                subRows = New Object(0) {}
                                subTotal = 0 : usedQty = 0
                                If DataHelpers.Db.reader(StringTable.BatchFieldText()) <> StringTable.BaseText() Then
                                    LoadRows(subRows, subTotal, DataHelpers.Db.reader(StringTable.GetStringSlot2440()), DataHelpers.Db.reader(StringTable.BatchFieldText()), usedQty)
                                    totals(_creditIndex) += subTotal
                                    For subRow = 1 To CallByName(subRows, StringTable.SizeMemberText(), CallType.Get) - 1
                                        If subRow > 1 Then
                                            ReDim row(0 To row.Length - 1)
                                            For col = 0 To 8
                                                row(col) = StringTable.BaseText()
                                            Next
                                        End If
                                        row(9) = DateHelper.FormatMonthDay(subRows(subRow)(1))
                                        row(10) = DataHelpers.PadText(subRows(subRow)(8), 13, " "c)
                                        row(11) = DataHelpers.PadText(subRows(subRow)(3), 12, " "c)
                                        row(12) = DataHelpers.PadText(subRows(subRow)(4), 8, " "c)
                                        row(13) = ReportHelpers.FormatNumberValue(subRows(subRow)(5), StringTable.LookupString15360())
                                        row(14) = ReportHelpers.FormatNumberValue(subRows(subRow)(6), StringTable.CachedString29274())
                                        row(15) = ReportHelpers.FormatNumberValue(subRows(subRow)(7), StringTable.PriceFormatText())
                                        row(16) = ReportHelpers.FormatNumberValue(subRows(subRow)(6) * subRows(subRow)(7), StringTable.CachedText1523())
                                        row(17) = StringTable.BaseText() : row(18) = StringTable.BaseText()
                                        If CallByName(subRows, StringTable.SizeMemberText(), CallType.Get) > 2 And subRow <> CallByName(subRows, StringTable.SizeMemberText(), CallType.Get) - 1 Then
                                            tableRows.Add(row)
                                        End If
                                    Next
                                    If CallByName(subRows, StringTable.SizeMemberText(), CallType.Get) = 1 Then
                                        ReDim Preserve row(0 To row.Length - 1)
                                        For col = 9 To 16
                                            row(col) = StringTable.BaseText()
                                        Next
                                    End If
                                End If
                                row(17) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2452()) - usedQty, StringTable.CachedString29274())
                                row(18) = ReportHelpers.FormatNumberValue((DataHelpers.Db.reader(StringTable.GetStringSlot2452()) - usedQty) * DataHelpers.Db.reader(StringTable.CachedText6073()), StringTable.CachedText1523())
                                tableRows.Add(row)
                                totals(_thirdColumnKey) += (DataHelpers.Db.reader(StringTable.GetStringSlot2452()) - usedQty) * DataHelpers.Db.reader(StringTable.CachedText6073())
                            End If
                        Loop
                        DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                        ReDim row(0 To row.Length - 1)
                        For col = 0 To 18
                            row(col) = StringTable.BaseText()
                        Next
                        row(8) = ReportHelpers.FormatNumberValue(totals(_debitIndex), StringTable.CachedText1523())
                        row(16) = ReportHelpers.FormatNumberValue(totals(_creditIndex), StringTable.CachedText1523())
                        row(18) = ReportHelpers.FormatNumberValue(totals(_thirdColumnKey), StringTable.CachedText1523())
                        tableRows.Add(row)
                        columns(0) = tableRows
                        reportRows.Add(New Object() {StringTable.LookupString17190(), columns.Clone})
                        ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(reportRows, ReportHelpers.OutputBuffer)
                    Case 2
                        ReportHelpers.LineCount = 0 : ReportHelpers.PageNumber = 1
                        Dim headerDone As Object = False
                        ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.StringAt32798())
                        '运行。自由追加数据行或表格至数组
                        Dim reportRows As New ArrayList, tableRows As New ArrayList, row(10)
                        Dim headerRows As New ArrayList
                        Dim headerRow(1), columns(row.Length), headerColumns(headerRow.Length)
                        Dim itemDate As String = StringTable.BaseText(), itemName As String = StringTable.BaseText()
                        '二维数组转成对象数组
                        headerColumns(1) = StringTable.LookupString17196() : headerColumns(2) = StringTable.CachedStringAt18929()
                        columns(1) = StringTable.LookupString17204() : columns(2) = StringTable.LookupString17194() : columns(3) = StringTable.LookupString17195() : columns(4) = StringTable.LookupString17193() : columns(5) = StringTable.GetString8915() : columns(6) = StringTable.StringAt23185() : columns(7) = StringTable.CachedStringAt18895() : columns(8) = StringTable.CachedStringAt18930() : columns(9) = StringTable.CachedString18399() : columns(10) = StringTable.GetString8918() : columns(11) = StringTable.LookupString17197()
                        My.Forms.MainForm.AddReportHeader(reportRows, StringTable.StringAt32779(), False, StringTable.BaseText(), False, False)
                        Dim totals As Object = New Object(4) {}
                        ReportHelpers.FillArrayRange(totals, 0, 0)
                        ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(reportRows, ReportHelpers.OutputBuffer)
                        Dim templateParts() As Object
                        Dim body As String = StringTable.BaseText()
                        templateParts = DataHelpers.SplitTemplate(StringTable.CachedString18238(), StringTable.CachedString18239(), ReportHelpers.OutputBuffer)
                        _command = New OleDbCommand(StringTable.OuterQueryText() & IIf((DirectCast(TxtGoodsNm, TextBox).Text.Trim <> StringTable.BaseText()), (StringTable.GetString1046() & goodsKey(1)), StringTable.BaseText()), DataHelpers.Db.connectionString)
                        _reader = _command.ExecuteReader
                        Do While _reader.Read
                            headerDone = False
                            ReportHelpers.FillArrayRange(totals, 0, 0)
                            itemDate = StringTable.BaseText() : itemName = StringTable.BaseText()
                            reportRows = New ArrayList
                            DataHelpers.Db.command = New OleDbCommand(StringTable.DetailQueryText() & _reader(StringTable.GetStringSlot2343()) & StringTable.StringAt32767(), DataHelpers.Db.connectionString)
                            DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                            DataHelpers.Db.reader.Read()
                            If DataHelpers.Db.reader.HasRows Then
                                If Not headerDone Then
                                    ReDim headerRow(1)
                                    headerRow(0) = CallByName(DataHelpers.Db.reader(StringTable.LookupString18744()), StringTable.GetCachedString2860(), CallType.Get)
                                    If DataHelpers.Db.reader(StringTable.LookupString18747()) <> StringTable.BaseText() Then
                                        headerRow(1) = StringTable.NoteOpenText() & DataHelpers.TidyText(DataHelpers.Db.reader(StringTable.LookupString18747())) & StringTable.GetStringSlot2359()
                                    Else
                                        headerRow(1) = StringTable.BaseText()
                                    End If
                                    headerRows.Add(headerRow)
                                    headerColumns(0) = headerRows
                                    reportRows.Add(New Object() {StringTable.LookupString18766(), headerColumns.Clone})
                                    headerRows = New ArrayList : headerDone = True
                                End If

                                Do
                                    Try
                                        If ValidateInput(itemDate, dateRange, partyKey(1), itemName, StringTable.BaseText()) Then
                                            ReDim row(0 To row.Length - 1)
                                            row(0) = IIf((DataHelpers.Db.reader(StringTable.DirectionFieldText()) = BalanceTools.Choice09), IIf((DataHelpers.Db.reader(StringTable.ResourceString14254()) = BalanceTools.Choice87), StringTable.LookupString17176(),
                                            IIf((DataHelpers.Db.reader(StringTable.ResourceString14254()) = BalanceTools.Choice88), StringTable.CachedStringAt18908(),
                                            IIf((DataHelpers.Db.reader(StringTable.ResourceString14254()) = BalanceTools.Choice90), StringTable.CachedStringAt18909(),
                                            IIf((DataHelpers.Db.reader(StringTable.ResourceString14254()) = BalanceTools.Choice82), StringTable.LookupString17178(),
                                            IIf((DataHelpers.Db.reader(StringTable.ResourceString14254()) = BalanceTools.Choice84), StringTable.CachedStringAt18910(),
                                            StringTable.LookupString17177()))))),
                                            IIf((DataHelpers.Db.reader(StringTable.ResourceString14254()) = BalanceTools.Choice89), StringTable.ResourceString14269(),
                                            IIf((DataHelpers.Db.reader(StringTable.ResourceString14254()) = BalanceTools.Choice91), StringTable.CachedStringAt18911(),
                                            IIf((DataHelpers.Db.reader(StringTable.ResourceString14254()) = BalanceTools.Choice79), StringTable.CachedStringAt18912(),
                                            IIf((DataHelpers.Db.reader(StringTable.ResourceString14254()) = BalanceTools.Choice83), StringTable.LookupString17179(),
                                            IIf((DataHelpers.Db.reader(StringTable.ResourceString14254()) = BalanceTools.Choice85), StringTable.CachedStringAt18913(),
                                            StringTable.ResourceString14264()))))))
                                            row(1) = DateHelper.FormatMonthDay(itemDate)
                                            row(2) = DataHelpers.PadText(itemName, 26, " "c)
                                            row(3) = StringTable.BaseText()
                                            row(4) = StringTable.BaseText()
                                            row(5) = StringTable.BaseText()
                                            If DataHelpers.Db.reader(StringTable.DirectionFieldText()) = BalanceTools.Choice09 Then
                                                row(6) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2452()), StringTable.CachedString29274()) : row(7) = StringTable.BaseText()
                                                totals(1) += DataHelpers.Db.reader(StringTable.GetStringSlot2452())
                                            Else
                                                row(6) = StringTable.BaseText()
                                                row(7) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2452()), StringTable.CachedString29274())
                                                totals(2) += DataHelpers.Db.reader(StringTable.GetStringSlot2452())
                                            End If
                                            row(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.CachedText6073()), StringTable.PriceFormatText())
                                            If DataHelpers.Db.reader(StringTable.DirectionFieldText()) = BalanceTools.Choice10 Then
                                                row(9) = StringTable.BaseText()
                                                row(10) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2452()) * DataHelpers.Db.reader(StringTable.CachedText6073()), StringTable.CachedText1523())
                                                totals(4) += DataHelpers.Db.reader(StringTable.GetStringSlot2452()) * DataHelpers.Db.reader(StringTable.CachedText6073())
                                            Else
                                                row(9) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2452()) * DataHelpers.Db.reader(StringTable.CachedText6073()), StringTable.CachedText1523())
                                                row(10) = StringTable.BaseText()
                                                totals(3) += DataHelpers.Db.reader(StringTable.GetStringSlot2452()) * DataHelpers.Db.reader(StringTable.CachedText6073())
                                            End If
                                            tableRows.Add(row)
                                        End If
                                    Catch
                                        MsgBox(Err.Description, MsgBoxStyle.Critical)
                                    End Try
                                Loop While DataHelpers.Db.reader.Read
                                If headerDone Then
                                    ReDim row(0 To row.Length - 1)
                                    row(0) = StringTable.BaseText() : row(1) = StringTable.BaseText() : row(2) = StringTable.CachedStringAt18939() & DataHelpers.PadText(DataHelpers.TidyText(ReportHelpers.FormatNumberValue(totals(1) - totals(2), StringTable.CachedStringAt18892())), 12, " "c) & StringTable.GetCachedString7953()
                                    row(3) = StringTable.BaseText()
                                    row(4) = StringTable.BaseText()
                                    row(5) = StringTable.BaseText()
                                    row(6) = ReportHelpers.FormatNumberValue(totals(1), StringTable.CachedStringAt18892()) : row(7) = ReportHelpers.FormatNumberValue(totals(2), StringTable.CachedStringAt18892()) : row(8) = StringTable.BaseText()
                                    row(9) = ReportHelpers.FormatNumberValue(totals(3), StringTable.CachedText1523()) : row(10) = ReportHelpers.FormatNumberValue(totals(4), StringTable.CachedText1523())
                                    tableRows.Add(row)
                                End If
                                columns(0) = tableRows
                                reportRows.Add(New Object() {StringTable.LookupString17190(), columns.Clone})
                                tableRows = New ArrayList
                                body += ReportHelpers.RenderTableList(reportRows, CStr(templateParts(1)))
                            End If
                            DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                        Loop
                        DataHelpers.CloseReader(_command, _reader, Nothing)
                        ReportHelpers.OutputBuffer = templateParts(2) & body & templateParts(3)
                End Select
            End If
            Return result
        End Function
    End Class
End Namespace
