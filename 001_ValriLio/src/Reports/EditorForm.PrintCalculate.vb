Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class EditorForm
    Inherits System.Windows.Forms.Form

    Public Function PrintReport() As Object
        Dim format1(6) As Object
        Dim format2(6) As Object
        format1(1) = ReportHelpers.StyleStart & DataHelpers.SettingsStore(DataHelpers.HeaderKey1) & ReportHelpers.StyleEnd
        format1(2) = ReportHelpers.TitlePrefix + DataHelpers.SettingsStore(DataHelpers.HeaderKey2)
        format1(3) = DataHelpers.SettingsStore(DataHelpers.HeaderKey3) + StringTable.GetString5772() + DataHelpers.SettingsStore(DataHelpers.HeaderKey4) + StringTable.CachedText1480() + DataHelpers.SettingsStore(DataHelpers.HeaderKey5)
        format1(4) = StringTable.GetCachedString7951() + DataHelpers.SettingsStore(DataHelpers.HeaderKey6) + ReportHelpers.TitleSuffix
        format1(5) = DataHelpers.CenterText(StringTable.CachedText1435(), 80)
        format1(6) = StringTable.EmptyText()
        format2(1) = DataHelpers.CenterText(StringTable.StringAt7175() + DataHelpers.FormatDate(DataHelpers.NextPeriodStart, True), 80, " "c)
        format2(2) = ReportHelpers.StyleStart + StringTable.LookupString15355() + ReportHelpers.StyleEnd
        format2(3) = ReportHelpers.StyleStart + StringTable.LookupString15356() + ReportHelpers.StyleEnd
        format2(4) = StringTable.EmptyText()
        format2(5) = StringTable.LookupString15357()
        format2(6) = StringTable.EmptyText()
        Dim loopCount As Object
        Dim line As Object
        Dim printHeader As Object
        printHeader = False
        If MsgBox(StringTable.LookupString15358(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For loopCount = 1 To format1.Length - 1
                ReportHelpers.AppendToBuffer(Handle, DataHelpers.PadText(format1(loopCount), 80))
            Next
            printHeader = True
        End If
        For loopCount = 1 To format2.Length - 1
            ReportHelpers.AppendToBuffer(Handle, DataHelpers.PadText(format2(loopCount), 80))
        Next
        DataHelpers.Db.Command = New OleDbCommand(StringTable.LookupString15359(), DataHelpers.Db.connectionString)
        Dim pageStart As Integer = 0
        DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
        Try
        While DataHelpers.Db.Reader.Read
            line = ReportHelpers.FormatNumberValue(ReportHelpers.LineCount, StringTable.LookupString15360()) + StringTable.CachedText1457()
            line += Space(3)
            line += DataHelpers.PadText(DataHelpers.Db.Reader(StringTable.CachedText6064()), 25, " "c)
            line += Space(6)
            line += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.LookupString15361()), StringTable.CachedText1523())
            ReportHelpers.AppendToBuffer(Handle, DataHelpers.PadText(line, 80))
            ReportHelpers.LineCount += 1
            If ReportHelpers.LineCount - pageStart > 55 Then
                ReportHelpers.AppendToBuffer(Handle, DataHelpers.CenterText(StringTable.CachedText1435(), 80))
                ReportHelpers.AppendToBuffer(Handle, StringTable.CachedText1465() & ReportHelpers.PageNumber)
                ReportHelpers.AppendToBuffer(Handle, ReportHelpers.FormFeedChar)
                ReportHelpers.PageNumber += 1
                pageStart = ReportHelpers.LineCount
                If printHeader Then
                    For loopCount = 1 To format1.Length - 1
                        ReportHelpers.AppendToBuffer(Handle, DataHelpers.PadText(format1(loopCount), 80))
                    Next
                End If
                For loopCount = 1 To format2.Length - 1
                    ReportHelpers.AppendToBuffer(Handle, DataHelpers.PadText(format2(loopCount), 80))
                Next
            End If
        End While
        Finally
        DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        End Try
        ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155())
        ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155())
        ReportHelpers.AppendToBuffer(Handle, DataHelpers.CenterText(StringTable.LookupString15362() + format1(1), 80, " "c))
        ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155())
        ReportHelpers.AppendToBuffer(Handle, DataHelpers.CenterText(StringTable.LookupString15363(), 80, " "c))
        ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155())
        ReportHelpers.AppendToBuffer(Handle, DataHelpers.CenterText(StringTable.CachedText1435(), 80))
        Return True
    End Function
    Private Sub CheckQuantity(sender As Object, e As EventArgs)
        If qty = DefaultValue Then ReportHelpers.ShowReportForm(ReportHelpers.Slot5, Me, True, False, False)
    End Sub
    Private Sub RecalculateAmount(sender As Object, e As EventArgs)
        CType(GetInputBox19(), TextBox).Text = Math.Round(GetInputBox02().Value() * GetInputBox03().Value(), 2)
    End Sub
    Private Sub RecalculateTax(sender As Object, e As EventArgs)
        CType(GetInputBox20(), TextBox).Text = Math.Round(GetSearchTextbox().Value() * GetInputBox15().Value(), 2)
    End Sub
    Private Sub RecalculateDiscount(sender As Object, e As EventArgs)
        CType(GetInputBox21(), TextBox).Text = Math.Round(GetSearchTextbox().Value() * GetInputBox10().Value(), 2)
    End Sub
    Private Sub CalculateRows(sender As Object, e As EventArgs)
        Dim lvl As Integer = IIf(GetFourthOptionRadio().Checked, 2, IIf(GetThirdOptionRadio().Checked, 3, IIf(GetSecondOptionRadio().Checked, 4, IIf(GetFirstOptionRadio().Checked, 5, 1))))
        Dim qty As Double = 0
        Dim subtot As Double = 0
        For i As Integer = 0 To GetDataGrid().RowCount - 1
            qty = 0
            subtot = 0
            BalanceTools.ComputeAggregate(lvl, GetDataGrid()(GetGradeColumn().Index, i).Value, qty, GetDataGrid()(GetStatusColumn().Index, i).Value, GetDataGrid()(GetPriceColumn().Index, i).Value)
            subtot = Math.Round(GetDataGrid()(GetQuantityColumn().Name, i).Value * qty, 2)
            DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.LookupString15364() & qty & StringTable.LookupString15365() & subtot & StringTable.GetString1046() & GetDataGrid()(GetGradeColumn().Index, i).Value, True, True, StringTable.EmptyText())
            GetDataGrid()(GetPriceColumn().Index, i).Value = qty
            GetDataGrid()(GetTotalColumn().Name, i).Value = subtot
        Next
        HidePanel(sender, e)
    End Sub
    Private Sub ShowPanel(sender As Object, e As EventArgs)
        GetDetailPanel().BringToFront()
        GetDetailPanel().Visible = True
        CType(GetGridPanel(), Control).Enabled = False
        GetFifthOptionRadio().Focus()
    End Sub
    Private Sub HidePanel(sender As Object, e As EventArgs)
        GetDetailPanel().Visible = False
        CType(GetGridPanel(), Control).Enabled = True
        GetDataGrid().Focus()
    End Sub
    Private Sub HandleKeyDown2(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, CInt(e.KeyCode))
    End Sub
    Private Sub ExportRecords(sender As Object, e As EventArgs)
        Dim result As Integer = 0
        Dim errorText As String = Nothing
        Try
            DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.LookupString15366(), DataHelpers.DataConnection.Connection)
            DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
            Try
            While (DataHelpers.DataConnection.Reader.Read)
                If DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.LookupString15367() & DataHelpers.DataConnection.Reader(StringTable.KeyField()), True) = 0 Then
                    DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.LookupString15368() & DataHelpers.DataConnection.Reader(StringTable.KeyField()) & StringTable.GetString1160() & DataHelpers.DataConnection.Reader(StringTable.FieldText1()).ToString.Replace("'", "''") & StringTable.LazyString2228() & DataHelpers.DataConnection.Reader(StringTable.FieldText2()).ToString.Replace("'", "''") & StringTable.LazyString2228() & DataHelpers.DataConnection.Reader(StringTable.FieldText3()).ToString.Replace("'", "''") & StringTable.LazyString2228() & DataHelpers.DataConnection.Reader(StringTable.CachedString767()).ToString.Replace("'", "''") & StringTable.GetString1129(), True, True, StringTable.EmptyText())
                End If
                result += 1
            End While
            Finally
            DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
            End Try
            If result > 0 Then DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.LookupString15242(), StringTable.EmptyText())
        Catch ex As Exception
            errorText = ex.Message
        End Try
        App.Forms2.MainForm.GetForm().RefreshData()
        If result > 0 Then LoadGrid()
        If errorText Is Nothing Then
            MsgBox(StringTable.LookupString15369(), vbInformation)
        Else
            MsgBox(errorText, vbCritical)
        End If
    End Sub

End Class
End Namespace
