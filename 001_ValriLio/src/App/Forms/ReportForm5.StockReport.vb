Imports System.Data.OleDb
Imports MessagingToolkit.QRCode.Codec
Imports System.Reflection
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Localization
Imports App.Forms2
Imports App.Forms2.MainForm

Namespace App.Forms
Partial Public Class ReportForm5
    Inherits System.Windows.Forms.Form

    Public Function BuildReport(ByVal output, ByRef headerPrinted, ByVal filterClause, ByVal pageInfo, ByVal options, ByVal period, _
                     ByRef itemList, ByVal orderClause, ByVal reportMode, ByVal branches, ByVal columnWidths)
        Dim itemName, itemId
        Dim totals As Object = New Object(4) {}
        totals(_optionKeyOne) = 0.0
        totals(_optionKeyTwo) = 0.0
        totals(_optionKeyThree) = 0.0
        totals(_optionKeyFour) = 0.0
        Dim line, noteText, openingBalance
        Dim numberFormat = DataHelpers.RepeatString(StringTable.CachedText1466, columnWidths(3))
        numberFormat = numberFormat + StringTable.NumberFormatSuffix
        Dim savedHeader
        Dim itemCommand As New OleDbCommand(StringTable.StringAt32429 & filterClause & orderClause, DataHelpers.ConnectionHolder2.connectionString)
        Dim itemReader As OleDbDataReader = itemCommand.ExecuteReader
        Dim startDate, endDate As mySWTOOL.melraRel.Mydate1.MyDate
        Dim periodStart = period(1), periodEnd = period(2)
        Try
        While itemReader.Read
            period(1) = periodStart
            period(2) = periodEnd
            totals(_optionKeyOne) = 0.0
            totals(_optionKeyTwo) = 0.0
            totals(_optionKeyThree) = 0.0
            totals(_optionKeyFour) = 0.0
            itemId = itemReader(StringTable.ItemIdField)
            itemName = itemReader(StringTable.ItemNameField)
            pageInfo(2) = DataHelpers.NormalizeText(DataHelpers.PadText(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.ItemLookupQuery & itemId, True), 35, " "c))

            CallByName(itemList, StringTable.ListAddMethod, CallType.Method, New Object() {New Object() {Nothing, itemId, itemName, ReportHelpers.PageNumber}})
            If options(4) Then
                PrintPageHeader(output, pageInfo, 1)
                ReportHelpers.PageNumber = ReportHelpers.PageNumber + 1
                ReportHelpers.LineCount = 7
            Else
                If Not headerPrinted Then
                    headerPrinted = True
                    PrintPageHeader(output, pageInfo, 1)
                    ReportHelpers.LineCount = 7
                Else
                    ReportHelpers.AppendToBuffer(output, StringTable.GetString1155)
                    ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                    ReportHelpers.AppendToBuffer(output, StringTable.GetString1155)
                    ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                    PrintPageHeader(output, pageInfo, 2)
                    ReportHelpers.LineCount = ReportHelpers.LineCount + 6
                End If
            End If
            If period(1) = DataHelpers.PeriodStart Then
                openingBalance = itemReader(StringTable.ResourceString14267)
            Else
                openingBalance = MainForm.StockForm().GetStockBalance(CStr(period(1)), CInt(itemId), False)
            End If

            If openingBalance <> 0 Then
                line = Space(6)
                line = line + Space(columnWidths(2)) + Space(1)
                line = line + (DataHelpers.PadText(StringTable.StringAt32435, columnWidths(1), " "c)) + Space(1)
                If openingBalance > 0 Then
                    totals(_optionKeyOne) += GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {openingBalance})
                    line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {openingBalance}), numberFormat)) + Space(1) + Space(Len(numberFormat) - 1) + StringTable.CachedText1480
                ElseIf openingBalance < 0 Then
                    line = line + Space(Len(numberFormat) - 1) + StringTable.CachedText1480 + Space(1)
                    totals(_optionKeyTwo) += GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {openingBalance})
                    line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {openingBalance}), numberFormat))
                End If
                line = line + (Space(1))
                line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {totals(_optionKeyOne) - totals(_optionKeyTwo)}), numberFormat)) & IIf(totals(_optionKeyOne) - totals(_optionKeyTwo) > 0, StringTable.LookupString28639, StringTable.LookupString28640)
                ReportHelpers.AppendToBuffer(output, line)
                ReportHelpers.LineCount = ReportHelpers.LineCount + 1
            End If
            'CETAK DATA STOK' 
            startDate = New mySWTOOL.melraRel.Mydate1.MyDate
            endDate = New mySWTOOL.melraRel.Mydate1.MyDate
            CType(startDate, MaskedTextBox).Text = DateHelper.FormatDate(CDate(period(1)), True)
            CType(endDate, MaskedTextBox).Text = DateHelper.FormatDate(CDate(period(2)), True)
            period(1) = startDate.SetDateInSaveFormat
            period(2) = endDate.SetDateInSaveFormat

            DataHelpers.ConnectionHolder2.dataCommand = New OleDbCommand(StringTable.StringAt32432 & itemId & StringTable.LookupString17166 & Val(period(2)) & StringTable.GetStringSlot2341, DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.dataReader = DataHelpers.ConnectionHolder2.dataCommand.ExecuteReader

            While DataHelpers.ConnectionHolder2.dataReader.Read
                If DataHelpers.ConnectionHolder2.dataReader(StringTable.QuantityField) > 0 Then
                    If Val(DataHelpers.ConnectionHolder2.dataReader(StringTable.DateField)) >= Val(period(1)) Then
                        'jika persediaan pertama
                        totals(_optionKeyOne) += GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {DataHelpers.ConnectionHolder2.dataReader(StringTable.QuantityField)})

                        line = DateHelper.FormatMonthDay(DataHelpers.ConnectionHolder2.dataReader(StringTable.DateField))
                        line = line + Space(1)
                        line = line + (DataHelpers.PadText(DataHelpers.ConnectionHolder2.dataReader(StringTable.CachedStringAt18914), columnWidths(2), " "c))
                        line = line + Space(1)
                        line = line + (DataHelpers.PadText(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.ItemLookupQuery & DataHelpers.ConnectionHolder2.dataReader(StringTable.ResourceString14245), True), columnWidths(1), " "c))
                        line = line + Space(1)
                        line = line + (ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.dataReader(StringTable.QuantityField), numberFormat))
                        line = line + Space(1)
                        line = line + Space(Len(numberFormat) - 1)
                        line = line + StringTable.CachedText1480
                        line = line + Space(1)
                        line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {totals(_optionKeyOne) - totals(_optionKeyTwo)}), numberFormat)) & IIf(totals(_optionKeyOne) - totals(_optionKeyTwo) > 0, StringTable.LookupString28639, StringTable.LookupString28640)
                        ReportHelpers.AppendToBuffer(output, line)
                        ReportHelpers.LineCount = ReportHelpers.LineCount + 1

                        If options(2) Then
                            For partIndex As Integer = 1 To DataHelpers.ConnectionHolder2.dataReader(StringTable.NotesField).ToString.Length / 35 + 1
                                'cetak baris satu'
                                noteText = DataHelpers.TrimText(ReportHelpers.SafeSubstring(DataHelpers.ConnectionHolder2.dataReader(StringTable.NotesField), IIf(partIndex = 1, 1, (partIndex - 1) * 35), 35))
                                If noteText <> StringTable.EmptyText Then
                                    line = Space(20) + StringTable.NoteOpenText
                                    line = line + noteText
                                    line = line + StringTable.NoteCloseText
                                    ReportHelpers.AppendToBuffer(output, line)
                                    ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                                    If ReportHelpers.LineCount > 60 Then
                                        ReportHelpers.AppendToBuffer(output, pageInfo(4))
                                        ReportHelpers.AppendToBuffer(output, StringTable.StringAt32446)
                                        ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
                                        ReportHelpers.AppendToBuffer(output, StringTable.GetString1155)
                                        ReportHelpers.PageNumber = ReportHelpers.PageNumber + 1
                                        PrintPageHeader(output, pageInfo, 3)
                                        ReportHelpers.LineCount = 7
                                    End If
                                End If
                            Next
                        End If
                    End If
                Else
                    If Val(DataHelpers.ConnectionHolder2.dataReader(StringTable.DateField)) >= Val(period(1)) Then
                        'JIKA PENGELUARAN
                        totals(_optionKeyTwo) += GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {DataHelpers.ConnectionHolder2.dataReader(StringTable.QuantityField)})

                        line = DateHelper.FormatMonthDay(DataHelpers.ConnectionHolder2.dataReader(StringTable.DateField))
                        line = line + Space(1)
                        line = line + (DataHelpers.PadText(DataHelpers.ConnectionHolder2.dataReader(StringTable.CachedStringAt18914), columnWidths(2), " "c))
                        line = line + Space(1)
                        line = line + (DataHelpers.PadText(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.ItemLookupQuery & DataHelpers.ConnectionHolder2.dataReader(StringTable.ResourceString14245), True), columnWidths(1), " "c))
                        line = line + Space(1)
                        line = line + Space(Len(numberFormat) - 1)
                        line = line + StringTable.CachedText1480
                        line = line + Space(1)
                        line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {DataHelpers.ConnectionHolder2.dataReader(StringTable.QuantityField)}), numberFormat))
                        line = line + Space(1)
                        line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {totals(_optionKeyOne) - totals(_optionKeyTwo)}), numberFormat)) & IIf(totals(_optionKeyOne) - totals(_optionKeyTwo) > 0, StringTable.LookupString28639, StringTable.LookupString28640)
                        ReportHelpers.AppendToBuffer(output, line)
                        ReportHelpers.LineCount = ReportHelpers.LineCount + 1

                        If options(2) Then
                            For partIndex As Integer = 1 To DataHelpers.ConnectionHolder2.dataReader(StringTable.NotesField).ToString.Length / 35 + 1
                                'cetak baris satu'
                                noteText = DataHelpers.TrimText(ReportHelpers.SafeSubstring(DataHelpers.ConnectionHolder2.dataReader(StringTable.NotesField), IIf(partIndex = 1, 1, (partIndex - 1) * 35), 35))
                                If noteText <> StringTable.EmptyText Then
                                    line = Space(20) + StringTable.NoteOpenText
                                    line = line + noteText
                                    line = line + StringTable.NoteCloseText
                                    ReportHelpers.AppendToBuffer(output, line)
                                    ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                                    If ReportHelpers.LineCount > 60 Then
                                        ReportHelpers.AppendToBuffer(output, pageInfo(4))
                                        ReportHelpers.AppendToBuffer(output, StringTable.StringAt32446)
                                        ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
                                        ReportHelpers.AppendToBuffer(output, StringTable.GetString1155)
                                        ReportHelpers.PageNumber = ReportHelpers.PageNumber + 1
                                        PrintPageHeader(output, pageInfo, 3)
                                        ReportHelpers.LineCount = 7
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
                If ReportHelpers.LineCount > 60 Then
                    ReportHelpers.AppendToBuffer(output, pageInfo(4))
                    ReportHelpers.AppendToBuffer(output, StringTable.StringAt32446)
                    ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
                    ReportHelpers.AppendToBuffer(output, StringTable.GetString1155)
                    ReportHelpers.PageNumber = ReportHelpers.PageNumber + 1
                    PrintPageHeader(output, pageInfo, 3)
                    ReportHelpers.LineCount = 7
                End If
            End While
            DataHelpers.ConnectionHolder2.dataReader.Close()
            If totals(_optionKeyOne) > 0 Or totals(_optionKeyTwo) > 0 Then
                line = Space(6)
                line = line + Space(columnWidths(2)) + Space(1)
                line = line + (DataHelpers.PadText(StringTable.StringAt32439, columnWidths(1), " "c))
                line = line + Space(1)
                If totals(_optionKeyOne) > totals(_optionKeyTwo) Then
                    line = line + Space(Len(numberFormat) - 1)
                    line = line + StringTable.CachedText1480
                    line = line + Space(1)
                    line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {totals(_optionKeyOne) - totals(_optionKeyTwo)}), numberFormat))
                Else
                    line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {totals(_optionKeyOne) - totals(_optionKeyTwo)}), numberFormat))
                    line = line + Space(1)
                    line = line + Space(Len(numberFormat) - 1)
                    line = line + StringTable.CachedText1480
                End If
                line = line + Space(1)
                line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {totals(_optionKeyOne) - totals(_optionKeyTwo)}), numberFormat)) & IIf(totals(_optionKeyOne) - totals(_optionKeyTwo) > 0, StringTable.LookupString28639, StringTable.LookupString28640)
                ReportHelpers.AppendToBuffer(output, line)
                ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                ReportHelpers.AppendToBuffer(output, pageInfo(4))
                ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                line = Space(6)
                line = line + Space(columnWidths(2)) + Space(1)
                line = line + Space(columnWidths(1)) + Space(1)
                line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.LookupString28637, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {totals(_optionKeyOne), totals(_optionKeyTwo)}), numberFormat))
                line = line + Space(1)
                line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.LookupString28637, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {totals(_optionKeyOne), totals(_optionKeyTwo)}), numberFormat))
                line = line + Space(1)
                line = line + (ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.CachedText1280, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {totals(_optionKeyOne) - totals(_optionKeyTwo)}), numberFormat)) & IIf(totals(_optionKeyOne) - totals(_optionKeyTwo) > 0, StringTable.LookupString28639, StringTable.LookupString28640)
                ReportHelpers.AppendToBuffer(output, line)
                ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                ReportHelpers.AppendToBuffer(output, pageInfo(4))
                ReportHelpers.LineCount = ReportHelpers.LineCount + 1
            End If
            If options(4) Then
                ReportHelpers.AppendToBuffer(output, StringTable.GetString1155)
                ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
                ReportHelpers.LineCount = 1
            End If
            If reportMode = 2 And CallByName(branches, StringTable.CountMember, CallType.Get) > 0 Then
                savedHeader = pageInfo(1)
                PrintBranchSection(output, headerPrinted, pageInfo, options, period, orderClause, totals, itemId, branches, columnWidths)
                pageInfo(1) = savedHeader
            End If
        End While
        Finally
        DataHelpers.CloseResources(itemCommand, itemReader, Nothing)
        End Try
        Return True
    End Function
End Class
End Namespace
