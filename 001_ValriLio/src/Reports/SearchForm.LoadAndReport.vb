Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace Reports
Partial Public Class SearchForm
    Inherits Form

    Private Sub LoadRecords(ByRef totals As Double())
        Try
            Dim whereClause As String = BuildFilterDescription()
            _pendingRows = New ArrayList
            DataHelpers.ConnectionHolder2.command = New OleDb.OleDbCommand(StringTable.LookupString17174 + whereClause + StringTable.LookupString17175, DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
            Dim row As Object()
            While DataHelpers.ConnectionHolder2.reader.Read()
                ReDim row(13)
                row(0) = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7103).ToString.Trim
                row(1) = ToolModule.SetDateInShowFormat(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString723).ToString)
                row(2) = DataHelpers.ConnectionHolder2.reader(StringTable.DetailFieldName).ToString.Trim
                row(3) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText6064).ToString.Trim
                row(4) = DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2480).ToString.Trim
                If (DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2479) > 0 _
                        Or DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice81 _
                        Or DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice79 _
                        Or DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice83 _
                        Or DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice91) Then
                    row(5) = StringTable.EmptyText
                    row(6) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3955), StringTable.CachedText1523).Trim
                    row(11) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3955), StringTable.CachedText1523).Trim
                    row(12) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7097), StringTable.CachedText1523).Trim
                    totals(2) += DataHelpers.ConnectionHolder2.reader(StringTable.GetString3955)
                Else
                    row(5) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3955), StringTable.CachedText1523).Trim
                    row(6) = StringTable.EmptyText
                    row(11) = ReportHelpers.FormatNumberValue(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7743 & DataHelpers.ConnectionHolder2.reader(StringTable.KeyFieldName), False), StringTable.CachedText1523).Trim
                    row(12) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7097), StringTable.CachedText1523).Trim
                    totals(1) += DataHelpers.ConnectionHolder2.reader(StringTable.GetString3955)
                End If
                row(7) = DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2458).ToString.Trim
                row(8) = DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2463).ToString.Trim
                row(9) = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7100).ToString.Trim
                row(10) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText6101).ToString.Trim
                row(13) = IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice87, StringTable.LookupString17176, IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice80, StringTable.LookupString17177, IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice81, StringTable.ResourceString14264, IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice82, StringTable.LookupString17178, IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice83, StringTable.LookupString17179, IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice79, StringTable.LookupString17180, IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice90, StringTable.LookupString17181, IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice91, StringTable.LookupString17182, StringTable.EmptyText))))))))
                Try
                    If DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice80 Then
                        If DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14372 & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273), False) = BalanceTools.Choice47 Then
                            row(13) = StringTable.LookupString17183
                        End If
                    End If
                Catch : End Try
                Try
                    If DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice80 Or DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice81 Then
                        Dim linkId As Integer = CInt(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString17184 & IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice81, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.GetString1046 & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273), True))
                        Dim linkState As String = CStr(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1948 & CStr(linkId), True))
                        If linkState = BalanceTools.Choice47 Then
                            row(13) = StringTable.PrefixText & IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice81, StringTable.LookupString17185, StringTable.LookupString17186)
                            row(7) = DataHelpers.ConnectionHolder2.reader(StringTable.LookupString17187)
                        End If
                    End If
                Catch : End Try
                Try
                    If Not Me.EnableCheckBox.Checked And Me.GetPrintDateCheck.Checked Then
                        If DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice82 Or DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254) = BalanceTools.Choice83 Then
                            row(8) = row(1)
                        Else
                            row(8) = StringTable.EmptyText
                        End If
                        row(10) = ToolModule.SetDateInShowFormat(DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7105).ToString.Trim)
                    End If
                Catch : End Try
                _pendingRows.Add(row)
            End While
        Catch
            MsgBox(Err.Description)
        Finally
            DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
        End Try
    End Sub
    Public Function PopulateGrid() As Boolean
        Try
            Dim rowIndex As Integer = 0
            Dim groupKey As String = StringTable.EmptyText
            Dim totals(2) As Double
            LoadRecords(totals)
            Me.ResultGrid.Rows.Clear()
            ReDim totals(2)
            For i As Integer = 0 To _pendingRows.Count - 1
                If Me.EnableCheckBox.Checked Then
                    If Not Me.ThirdRadioButton.Checked And Not Me.FifthRadioButton.Checked Then
                        If groupKey <> _pendingRows(i)(4) Then
                            AddAmountRows(groupKey, totals)
                            groupKey = CStr(_pendingRows(i)(4))
                        End If
                    End If
                End If

                Me.ResultGrid.Rows.Add(1)
                rowIndex = Me.ResultGrid.RowCount - 1
                Me.ResultGrid(RecordNoColumn.Name, rowIndex).Value = _pendingRows(i)(0)
                Me.ResultGrid(DateColumn.Name, rowIndex).Value = _pendingRows(i)(1)
                Me.ResultGrid(NoteColumn.Name, rowIndex).Value = _pendingRows(i)(2)
                Me.ResultGrid(ValueColumn.Name, rowIndex).Value = _pendingRows(i)(3)
                Me.ResultGrid(GroupColumn.Name, rowIndex).Value = _pendingRows(i)(4)
                If Val(_pendingRows(i)(6)) > 0 Then
                    Me.ResultGrid(CreditColumn.Name, rowIndex).Value = _pendingRows(i)(6)
                    totals(2) += _pendingRows(i)(6)
                ElseIf Val(_pendingRows(i)(5)) > 0 Then
                    Me.ResultGrid(DebitColumn.Name, rowIndex).Value = _pendingRows(i)(5)
                    totals(1) += _pendingRows(i)(5)
                End If
                Me.ResultGrid(ReferenceColumn.Name, rowIndex).Value = _pendingRows(i)(9)
                Me.ResultGrid(BalanceColumn.Name, rowIndex).Value = _pendingRows(i)(11)
                Me.ResultGrid(AmountTotalColumn.Name, rowIndex).Value = _pendingRows(i)(12)
                Me.ResultGrid(NameColumn.Name, rowIndex).Value = _pendingRows(i)(13)
            Next
            AddAmountRows(groupKey, totals)
        Catch
            MsgBox(Err.Description)
        End Try
        Me.ToolbarPanel.Visible = False
        CType(Me.GridPanel, System.Windows.Forms.Control).Visible = True
        CType(Me.GridPanel, System.Windows.Forms.Control).BringToFront()
        Me.ResultGrid.Focus()
        Return True
    End Function

    Private Function BuildReportText(ByRef tableRows As ArrayList, ByRef sections As ArrayList, ByRef totals As Double(), title As String, periodText As String, tableInfo As Object()) As String
        Dim result As String = StringTable.EmptyText
        Try
            If tableRows.Count > 0 Then
                title = title.Replace(StringTable.LookupString17188, StringTable.PeriodPrefixText + periodText + StringTable.GetCachedString8031)
                Dim summaryRow(CInt(CallByName(tableRows(0), StringTable.MemberNameText, CallType.Get) - 1)) As Object
                ReportHelpers.FillArrayRange(summaryRow, StringTable.EmptyText, 0)
                summaryRow(2) = StringTable.LookupString17173
                If totals(1) < totals(2) Then
                    summaryRow(5) = ReportHelpers.FormatNumberValue(totals(2) - totals(1), StringTable.CachedText1523)
                    tableRows.Add(summaryRow)
                    totals(1) += totals(2) - totals(1)
                ElseIf totals(1) > totals(2) Then
                    summaryRow(6) = ReportHelpers.FormatNumberValue(totals(1) - totals(2), StringTable.CachedText1523)
                    tableRows.Add(summaryRow)
                    totals(2) += totals(1) - totals(2)
                End If
                ReDim summaryRow(summaryRow.Length - 1)
                ReportHelpers.FillArrayRange(summaryRow, StringTable.EmptyText, 0)
                summaryRow(2) = StringTable.LookupString17189
                summaryRow(5) = StringTable.GetCachedString7952 + ReportHelpers.FormatNumberValue(totals(1), StringTable.CachedText1523) + StringTable.GetCachedString7953
                summaryRow(6) = StringTable.GetCachedString7952 + ReportHelpers.FormatNumberValue(totals(2), StringTable.CachedText1523) + StringTable.GetCachedString7953
                tableRows.Add(summaryRow)
                tableInfo(0) = tableRows
                Dim tableData As Object() = tableInfo
                sections.Add(New Object() {StringTable.LookupString17190, tableData})
                result = ReportHelpers.RenderTableList(sections, title)
            End If
            If result <> StringTable.EmptyText Then
                result = result.Replace(StringTable.LookupString17191, StringTable.EmptyText)
                result = result.Replace(StringTable.LookupString17192, StringTable.EmptyText)
            End If
        Catch
            MsgBox(Err.Description)
        End Try
        sections = New ArrayList
        tableRows = New ArrayList
        totals = New Double(2) {}
        Return result
    End Function
End Class
End Namespace
