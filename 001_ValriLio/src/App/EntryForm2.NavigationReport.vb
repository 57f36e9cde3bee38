Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm2
    Inherits Form

    Private Sub DispatchNavigation(ByVal sender As Object, ByVal e As System.EventArgs)

        If DirectCast(GetGridListOne, Control).Visible Then
            ClosePanelAndRestore(sender, e)
        ElseIf Me.DetailsPanel.Visible Then
            Me.ReturnToEditPanel(sender, e)
        ElseIf DirectCast(Me.EntryPanel, Control).Visible Then
            Me.OnCancelClick(sender, e)
        Else
            ' 若均不符合上項條件，則關閉物件
            Me.Close()
        End If

    End Sub

    Private Sub HandleKeyDown2(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Me.EntryGrid.Rows.Count <= 0 Then Exit Sub

        ' 連按[Alt+F7]功能
        ' 加總值
        If e.Alt = True And e.KeyCode = Keys.F7 Then

            If Not DataHelpers.SumLocked Then

                Dim sum_Value As Double = 0
                Dim row_Idx As Integer = 0
                Try

                    For row_Idx = 0 To Me.EntryGrid.RowCount - 1

                        sum_Value = sum_Value + Val(Me.EntryGrid.Item(Me.EntryGrid.CurrentCell.ColumnIndex, row_Idx).Value)

                    Next
                    MsgBox(StringTable.LazyString2192() + Me.EntryGrid.Columns(Me.EntryGrid.CurrentCell.ColumnIndex).HeaderText + StringTable.CachedText1521() & sum_Value)
                Catch

                End Try
            End If

        ElseIf e.KeyCode = Keys.Enter Then

            If Me.SecondButton.Enabled Then
                e.Handled = True
                ' 觸發其click事件
                Me.EditRecordClick(sender, e)

            End If

        End If

    End Sub

    Private Sub SelectCurrentRow(ByVal sender As Object, ByVal e As System.EventArgs)

        ' 初始化
        DataHelpers.FullClear = False
        ' 記住目前位置
        DataHelpers.SavedRowIndex = Me.EntryGrid.CurrentRow.Index
        DataHelpers.SavedKeyValue = DataHelpers.LookupFieldValue(DataHelpers.DataConnection.connectionString, StringTable.CachedText1585() & Me.EntryGrid.CurrentRow.Cells(Me.GetPartyIdColumn.Name).Value, False)
        ' 顯示提示訊息
        ReportHelpers.ShowReportForm(ReportHelpers.Slot20, Me, True, False, False)

    End Sub

    Private Function BuildReportText() As String
        Dim accountInfo_Sb_XML As String = StringTable.BaseText()
        Try

            Dim ind As Boolean = False

            If Not DataHelpers.FullClear Then ind = IIf(MsgBox(StringTable.CachedText1531(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)

            Dim lv_ary As New ArrayList
            Dim ary As Object() = New Object(24) {}
            Dim tag_Ary As Object() = New Object(ary.Length) {}
            Dim req_Ary As New ArrayList
            Dim tpl_ary As New ArrayList

            tag_Ary(1) = StringTable.CachedText1538()
            tag_Ary(2) = StringTable.CachedText1539()
            tag_Ary(3) = StringTable.CachedText1540()
            tag_Ary(4) = StringTable.CachedText1541()
            tag_Ary(5) = StringTable.CachedText1542()
            tag_Ary(6) = StringTable.CachedText1543()
            tag_Ary(7) = StringTable.CachedText1544()
            tag_Ary(8) = StringTable.CachedText1545()
            tag_Ary(9) = StringTable.CachedText1546()
            tag_Ary(10) = StringTable.CachedText1547()
            tag_Ary(11) = StringTable.CachedText1548()
            tag_Ary(12) = StringTable.CachedText1549()
            tag_Ary(13) = IIf(ViewMode = BalanceTools.Choice01, StringTable.CachedText1550(), StringTable.CachedText1551())
            tag_Ary(14) = StringTable.CachedText1552()
            tag_Ary(15) = StringTable.CachedText1553()
            tag_Ary(16) = StringTable.CachedText1556()
            tag_Ary(17) = StringTable.CachedText1557()
            tag_Ary(18) = StringTable.CachedText1558()
            tag_Ary(19) = StringTable.CachedText1559()
            tag_Ary(20) = StringTable.CachedText1560()
            tag_Ary(21) = StringTable.CachedText1561()
            tag_Ary(22) = StringTable.CachedText1562()
            tag_Ary(23) = StringTable.CachedText1563()
            tag_Ary(24) = StringTable.CachedText1564()
            tag_Ary(25) = StringTable.CachedText1565()

            Dim xml_Sb As String = StringTable.BaseText()
            Dim isFull As Boolean = False
            Dim xmlContent_Sb As String = StringTable.BaseText()
            Dim ds_count As Integer = 0

            For inc As Integer = 0 To Me.EntryGrid.RowCount - 1

                If DataHelpers.FullClear Then inc = Me.EntryGrid.CurrentRow.Index

                ' 若非全沖，且為該筆為勾選行時
                If Me.EntryGrid.Rows(inc).Cells(Me.GetSelectColumn.Name).Value Or DataHelpers.FullClear Then

                    If DataHelpers.FullClear Then

                        xml_Sb = DataHelpers.BasePath + StringTable.CachedText1532()

                    Else

                        isFull = IIf(Me.EntryGrid.Rows(inc).Cells(Me.GetTaxTypeColumn.Name).Value = StringTable.CachedString97(), True, False)

                        ' 若為部份沖，則
                        If Not isFull Then

                            xml_Sb = DataHelpers.BasePath & IIf(ViewMode = BalanceTools.Choice01, StringTable.LazyString2193(), StringTable.LazyString2194())

                            If ind Then

                                xml_Sb = DataHelpers.BasePath & IIf(ViewMode = BalanceTools.Choice01, StringTable.LazyString2195(), StringTable.LazyString2196())

                            End If

                        Else

                            xml_Sb = DataHelpers.BasePath + StringTable.CachedText1533() & IIf(ViewMode = BalanceTools.Choice01, StringTable.LazyString2197(), StringTable.LazyString2198())

                            If ind Then

                                xml_Sb = DataHelpers.BasePath + StringTable.CachedText1533() & IIf(ViewMode = BalanceTools.Choice01, StringTable.LazyString2199(), StringTable.LazyString2200())

                            End If

                        End If

                    End If

                    xmlContent_Sb = My.Computer.FileSystem.ReadAllText(xml_Sb)
                    ds_count = 1
                    Me.LoadRecords(lv_ary, inc)
                    While tpl_ary.Count < lv_ary.Count
                        tpl_ary.Add(xmlContent_Sb)
                    End While

                End If

                If DataHelpers.FullClear Then Exit For

            Next

            If ds_count = 0 Then

                isFull = IIf(Me.EntryGrid.CurrentRow.Cells(Me.GetTaxTypeColumn.Name).Value = StringTable.CachedString97(), True, False)

                If Not isFull Then

                    xml_Sb = DataHelpers.BasePath & IIf(ViewMode = BalanceTools.Choice01, StringTable.LazyString2193(), StringTable.LazyString2194())

                    If ind Then

                        xml_Sb = DataHelpers.BasePath & IIf(ViewMode = BalanceTools.Choice01, StringTable.LazyString2195(), StringTable.LazyString2196())

                    End If

                Else

                    xml_Sb = DataHelpers.BasePath + StringTable.CachedText1533() & IIf(ViewMode = BalanceTools.Choice01, StringTable.LazyString2197(), StringTable.LazyString2198())

                    If ind Then

                        xml_Sb = DataHelpers.BasePath + StringTable.CachedText1533() & IIf(ViewMode = BalanceTools.Choice01, StringTable.LazyString2199(), StringTable.LazyString2200())

                    End If

                End If

                xmlContent_Sb = My.Computer.FileSystem.ReadAllText(xml_Sb)
                Me.LoadRecords(lv_ary, Me.EntryGrid.CurrentRow.Index)

            End If

            If lv_ary.Count = 0 Then lv_ary.Add(ary)

            For k As Integer = 0 To lv_ary.Count - 1

                ' 所有資料都放這
                accountInfo_Sb_XML = accountInfo_Sb_XML + If(k < tpl_ary.Count, CStr(tpl_ary(k)), xmlContent_Sb) + StringTable.CachedText1567()

                If ind Then

                    accountInfo_Sb_XML = accountInfo_Sb_XML + IIf(k < lv_ary.Count - 1, ReportHelpers.DefaultSlot, StringTable.BaseText())

                Else

                    If k Mod 2 <> 0 Then

                        accountInfo_Sb_XML = accountInfo_Sb_XML + IIf(k < lv_ary.Count - 1, ReportHelpers.DefaultSlot, StringTable.BaseText())

                    End If

                End If

                For aic As Integer = 1 To tag_Ary.Length - 1

                    accountInfo_Sb_XML = CallByName(accountInfo_Sb_XML, StringTable.CachedText1568(), CallType.Get, New Object() {tag_Ary(aic), lv_ary(k)(aic - 1)})

                Next

            Next

        Catch

            Return Nothing

        End Try

        Return accountInfo_Sb_XML

    End Function

    Private Sub LoadRecords(ByVal lv_ary As ArrayList, ByVal inc As Integer)

        Dim ary As Object() = New Object(24) {}

        DataHelpers.Db.Command = New OleDbCommand(StringTable.LazyString2191() & Me.EntryGrid.Rows(inc).Cells(Me.GetColorColumn.Name).Value, DataHelpers.Db.connectionString)
        DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader

        Dim math_epx As Double

        While DataHelpers.Db.Reader.Read

            Try

                ReDim ary(ary.Length)

                ary(0) = DataHelpers.SettingsStore(DataHelpers.FieldKey01)
                ary(1) = DataHelpers.SettingsStore(DataHelpers.FieldKey02)
                ary(2) = DataHelpers.SettingsStore(DataHelpers.FieldKey03) & StringTable.GetString1155() & DataHelpers.SettingsStore(DataHelpers.FieldKey04) & StringTable.CachedText1569() & DataHelpers.SettingsStore(DataHelpers.FieldKey05)
                ary(3) = DataHelpers.SettingsStore(DataHelpers.FieldKey06) & StringTable.GetString1155() & DataHelpers.SettingsStore(DataHelpers.FieldKey07)
                ary(4) = IIf(DataHelpers.SettingsStore(DataHelpers.FieldKey08) = StringTable.MarkText(), IIf(DataHelpers.SettingsStore(DataHelpers.FieldKey09) = StringTable.MarkText(), StringTable.BaseText(), DataHelpers.SettingsStore(DataHelpers.FieldKey09)), DataHelpers.SettingsStore(DataHelpers.FieldKey08))

                ary(5) = DataHelpers.Db.Reader(StringTable.CachedString725())

                ary(6) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(CStr(DataHelpers.Db.Reader(StringTable.CachedString723())))

                ary(23) = DataHelpers.SettingsStore(DataHelpers.ExtraKey1) & StringTable.GetString1155() & DataHelpers.SettingsStore(DataHelpers.ExtraKey2)

                DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.CachedText1570() & DataHelpers.Db.Reader(StringTable.CachedString784()), DataHelpers.DataConnection.connectionString)
                ' 建立datareader
                DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()
                ' 讀取資料
                DataHelpers.DataConnection.Reader.Read()

                If DataHelpers.DataConnection.Reader.HasRows Then

                    ary(7) = DataHelpers.DataConnection.Reader(StringTable.CachedString200()).ToString
                    ary(8) = DataHelpers.DataConnection.Reader(StringTable.CachedText1571()).ToString.Trim + StringTable.GetString1155() + DataHelpers.DataConnection.Reader(StringTable.CachedText1572()).ToString.Trim
                    ary(9) = DataHelpers.DataConnection.Reader(StringTable.CachedText1573()).ToString
                    ary(10) = DataHelpers.DataConnection.Reader(StringTable.CachedText1574()).ToString
                    ary(11) = DataHelpers.DataConnection.Reader(StringTable.CachedText1575()).ToString + StringTable.GetString1155() + DataHelpers.DataConnection.Reader(StringTable.CachedText1576()).ToString

                    ary(24) = IIf(DataHelpers.DataConnection.Reader(StringTable.GetString972()).ToString.Trim <> StringTable.BaseText(), StringTable.CachedText1577() + DataHelpers.DataConnection.Reader(StringTable.GetString972()).ToString, StringTable.BaseText()) & StringTable.GetString1155() & IIf(DataHelpers.DataConnection.Reader(StringTable.CachedText1578()).ToString.Trim = StringTable.BaseText(), StringTable.BaseText(), StringTable.CachedText1579() + DataHelpers.DataConnection.Reader(StringTable.CachedText1578()).ToString.Trim + StringTable.CachedText1580() + DataHelpers.LookupValue(CStr(DataHelpers.DataConnection.Reader(StringTable.CachedText1578()))) + StringTable.CachedString194())

                Else

                    ary(7) = StringTable.BaseText()
                    ary(8) = StringTable.BaseText()
                    ary(9) = StringTable.BaseText()
                    ary(10) = StringTable.BaseText()
                    ary(11) = StringTable.BaseText()
                    ary(24) = StringTable.BaseText()

                End If

                DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)

                ary(12) = DataHelpers.TargetObject(IIf(DataHelpers.Db.Reader(StringTable.CachedString789()) = BalanceTools.Choice01, DataHelpers.FirstChoiceKey, DataHelpers.SecondChoiceKey))

                ary(13) = ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Reader(StringTable.CachedString174())), StringTable.CachedText1486())

                ary(14) = mySWTOOL.melraRel.ToolModule.ConvAmtInWord(Math.Abs(DataHelpers.Db.Reader(StringTable.CachedString174())))

                ary(15) = DataHelpers.Db.Reader(StringTable.CachedString767()).ToString.Replace(StringTable.CachedText1528(), StringTable.CachedText1583())

                math_epx = Math.Abs(DataHelpers.Db.Reader(StringTable.CachedString174()))

                ary(16) = DataHelpers.Db.Reader(StringTable.CachedString755()).ToString

                ary(18) = Math.Round(math_epx - (math_epx * 100 / 105), 0)
                math_epx = math_epx - ary(18)

                If Val(Mid(ary(6), 4, 2)) < 6 And DataHelpers.RunCounter >= 2015 Then

                    ary(17) = Math.Round(math_epx - (math_epx * 100 / 112.36), 0)

                Else

                    ary(17) = Math.Round(math_epx - (math_epx * 100 / 114), 0)

                End If
                math_epx = math_epx - ary(17)

                ary(19) = IIf(DataHelpers.SettingsStore(DataHelpers.FieldKey10).ToString.Trim <> StringTable.BaseText(), StringTable.LazyString2201() & DataHelpers.SettingsStore(DataHelpers.FieldKey10), StringTable.BaseText())
                ary(20) = IIf(DataHelpers.SettingsStore(DataHelpers.FieldKey11).ToString.Trim <> StringTable.BaseText(), StringTable.LazyString2202() & DataHelpers.SettingsStore(DataHelpers.FieldKey11), StringTable.BaseText())

                ary(21) = DataHelpers.Db.Reader(StringTable.CachedString758()).ToString
                ary(22) = DataHelpers.Db.Reader(StringTable.CachedText1319()).ToString

                lv_ary.Add(ary)

            Catch

                If DataHelpers.DataConnection.Reader IsNot Nothing AndAlso Not DataHelpers.DataConnection.Reader.IsClosed Then DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)

            End Try
        End While

        DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)

    End Sub

    Public Function GenerateReport() As Boolean
        My.Forms.MainForm.SummaryOption.Checked = True
        Dim report_Text As String = BuildReportText()
        If report_Text Is Nothing Then Return False
        ReportHelpers.OutputBuffer = report_Text
        Return True
    End Function

    Private Sub SaveSettings(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim mastActiveArr(12) As Boolean

        Dim yearInt As Integer = 2024

        yearInt = Val(Me.GetComboItem40.Text)
        If yearInt < 2024 Then yearInt = 2024

        _filePath = StringTable.BaseText()

        Try

            If Me.GetImageItem18.Visible And Not Me.GetCheckBoxItem36.Checked Then _filePath += StringTable.CachedText1434()

            If Me.GetImageItem17.Visible And Not Me.GetCheckBoxItem34.Checked Then _filePath += StringTable.CachedText1416()

            If Me.GetImageItem19.Visible And Not Me.GetCheckBoxItem33.Checked Then _filePath += StringTable.CachedText1436()

            If Me.GetImageItem21.Visible And Not Me.GetCheckBoxItem32.Checked Then _filePath += StringTable.CachedText1437()

            If Me.GetImageItem24.Visible And Not Me.GetCheckBoxItem30.Checked Then _filePath += StringTable.CachedString700()

            If Me.GetImageItem22.Visible And Not Me.GetCheckBoxItem29.Checked Then _filePath += StringTable.CachedText1586()

            If Me.GetImageItem26.Visible And Not Me.GetCheckBoxItem28.Checked Then _filePath += StringTable.CachedText1587()

            If Me.GetImageItem25.Visible And Not Me.GetCheckBoxItem35.Checked Then _filePath += StringTable.CachedText1442()

        Catch

        End Try

        Me.WriteReport(BatchNumber, yearInt)

        Me.FillRow(_attemptLimit, Nothing, _attemptLimit)

        If Me.GetCheckBoxItem36.Checked Then mastActiveArr(TextFormatter.OptionIndex01) = True

        If Me.GetCheckBoxItem34.Checked Then mastActiveArr(TextFormatter.OptionIndex02) = True

        If Me.GetCheckBoxItem33.Checked Then mastActiveArr(TextFormatter.OptionIndex03) = True

        If Me.GetCheckBoxItem32.Checked Then mastActiveArr(TextFormatter.OptionIndex04) = True

        If Me.GetCheckBoxItem30.Checked Then mastActiveArr(TextFormatter.OptionIndex05) = True

        If Me.GetCheckBoxItem29.Checked Then mastActiveArr(TextFormatter.OptionIndex06) = True

        If Me.GetCheckBoxItem28.Checked Then mastActiveArr(TextFormatter.OptionIndex07) = True

        If Me.GetCheckBoxItem13.Checked Then mastActiveArr(TextFormatter.OptionIndex08) = True

        TextFormatter.SaveOptions(CurrentId, mastActiveArr, yearInt.ToString, Me.GrandTotalLabel.Text)

        Me.GetCheckBoxItem36.Checked = False

        Me.GetCheckBoxItem34.Checked = False

        Me.GetCheckBoxItem33.Checked = False

        Me.GetCheckBoxItem32.Checked = False

        Me.GetCheckBoxItem30.Checked = False

        Me.GetCheckBoxItem29.Checked = False

        Me.GetCheckBoxItem28.Checked = False

        If Me.GetCheckBoxItem35.Checked Then

            mastActiveArr(TextFormatter.OptionIndex09) = True

            If Me.GetCheckBoxItem12.Checked Then mastActiveArr(TextFormatter.OptionIndex10) = True
            TextFormatter.SaveOptions(CurrentId, mastActiveArr, yearInt.ToString, Me.GrandTotalLabel.Text)

        End If

        Me.GetCheckBoxItem35.Checked = False

        If _autoAdvance Then If Not Me.EntryGrid.RowCount - 1 = _attemptLimit Then _attemptLimit += 1 : Me.LoadSelectedRecord(_attemptLimit)

    End Sub

End Class
End Namespace
