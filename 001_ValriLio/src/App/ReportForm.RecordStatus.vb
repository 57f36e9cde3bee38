Imports System.Data.OleDb
Imports myGTOOL
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class ReportForm
    Inherits Form

    Private Sub LoadRecord(ByVal str2 As String)
        Dim ar(10) As String
        Dim command As OleDbCommand = Nothing
        Dim dataReader As OleDbDataReader = Nothing
        Try
            If str2.Trim <> StringTable.GetEmptyText() Then
                command = New OleDbCommand(str2, DataHelpers.ConnectionHolder2.connectionString)
                dataReader = command.ExecuteReader()
                dataReader.Read()
                If dataReader.HasRows Then
                    ar(0) = dataReader(0).ToString
                    ar(1) = dataReader(1).ToString
                    ar(2) = dataReader(2).ToString
                    ar(3) = dataReader(3).ToString
                    ar(4) = dataReader(4).ToString
                    ar(5) = dataReader(5).ToString
                    ar(6) = dataReader(6).ToString
                    ar(7) = dataReader(7).ToString
                    ar(8) = dataReader(8).ToString
                    ar(9) = dataReader(9).ToString
                    ar(10) = dataReader(10).ToString
                End If
            End If
        Catch
            MsgBox(Err.Description)
            Exit Sub
        Finally
            If command IsNot Nothing Then DataHelpers.CloseResources(command, dataReader, Nothing)
        End Try
        RecordField0.Text = ar(0)
        RecordField1.Text = ar(1)
        RecordField2.Text = ar(2)
        RecordField3.Text = ar(3)
        RecordField4.Text = ar(4)
        SetLabel01.Text = ar(5)
        SetLabel09.Text = ar(6)
        SetLabel07.Text = ar(7)
        SetLabel05.Text = ar(8)
        SetLabel03.Text = ar(9)
        RecordField10.Text = ar(10)
        SetPanel01.Enabled = False
        EditPanel.Visible = True
        EditPanel.BringToFront()
    End Sub
    Private Sub UpdateSummaryLabels()
        Dim str_where As String = StringTable.GetEmptyText()
        Select Case FilterComboBox.SelectedIndex
            Case 1
                str_where = StringTable.GetString4632() & ExportLock & StringTable.GetString1059()
            Case 2
                str_where = StringTable.GetString4901() & ExportLock & StringTable.GetString1059()
        End Select
        TotalLabel.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4902() & str_where, False)
        TitleLabel.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4903() & str_where, False)
        CountLabel.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4904() & str_where, False)
        SetLabel14.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4905() & str_where, False)
        StatusLabel.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4906() & str_where, False)
        SetLabel13.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4907() & str_where, False)
        SetLabel11.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4908() & str_where, False)
        SetLabel12.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4909() & str_where, False)
    End Sub
    Private Sub SaveRowsToLog(ByVal sqlStr As String, ByVal ReadKind As Integer, ByRef rs_book As OleDbDataReader, Optional ByVal mycusName As String = "")
        Dim cmd1 As OleDbCommand = Nothing
        Dim dr1 As OleDbDataReader = Nothing
        Try
            cmd1 = New OleDbCommand(StringTable.GetString4910() & ReadKind & StringTable.GetString4911() & sqlStr & StringTable.GetString4818() & rs_book(StringTable.GetStringSlot2616()) & StringTable.GetString4912() & rs_book(StringTable.GetString4666()) & StringTable.GetString4913() & Replace(rs_book(StringTable.GetString4673()), StringTable.CachedText1480(), StringTable.GetString1125()) & StringTable.GetString1059() & IIf(mycusName.Trim <> StringTable.GetEmptyText(), StringTable.GetString4914() & Replace(mycusName, StringTable.CachedText1480(), StringTable.GetString1125()) & StringTable.GetString1059(), StringTable.GetEmptyText()), DataHelpers.ConnectionHolder2.connectionString)
            dr1 = cmd1.ExecuteReader()
            While dr1.Read
                Dim state As String = StringTable.GetString1018()
                Dim valueChanged As Boolean = False
                Dim textChanged As Boolean = False
                If Val(NumTool.GetRoundedVal(dr1(StringTable.GetString3835()), 2, CType(1, NumTool.RoundType))) <> rs_book(StringTable.GetString4680()) Then
                    valueChanged = True
                ElseIf Val(NumTool.GetRoundedVal(dr1(StringTable.GetString4822()), 2, CType(1, NumTool.RoundType))) <> rs_book(StringTable.GetString3836()) Then
                    valueChanged = True
                ElseIf Val(NumTool.GetRoundedVal(dr1(StringTable.GetString4823()), 2, CType(1, NumTool.RoundType))) <> rs_book(StringTable.GetString3837()) Then
                    valueChanged = True
                ElseIf Val(NumTool.GetRoundedVal(dr1(StringTable.GetString4824()), 2, CType(1, NumTool.RoundType))) <> rs_book(StringTable.CachedText1283()) Then
                    valueChanged = True
                ElseIf Val(NumTool.GetRoundedVal(dr1(StringTable.GetString4825()), 2, CType(1, NumTool.RoundType))) <> rs_book(StringTable.GetString4681()) Then
                    valueChanged = True
                ElseIf Val(NumTool.GetRoundedVal(dr1(StringTable.GetString3828()), 2, CType(1, NumTool.RoundType))) <> rs_book(StringTable.GetString4678()) Then
                    valueChanged = True
                End If
                If Not valueChanged And dr1(StringTable.GetStringSlot2644()).ToString.Trim <> rs_book(StringTable.GetStringSlot2644()).ToString.Trim Then
                    textChanged = True
                    state = StringTable.GetStringSlot2644()
                End If
                If valueChanged Then state = StringTable.GetString4826()
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4915() & state & StringTable.GetText3712() & dr1(StringTable.GetText3667()), True, True, StringTable.GetEmptyText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4916() & IIf(ReadKind = 1, StringTable.GetModeOneText(), StringTable.GetModeTwoText()) & StringTable.GetString4917() & state & StringTable.GetText3712() & rs_book(StringTable.GetText3667()), True, True, StringTable.GetEmptyText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4918() & IIf(ReadKind = 1, StringTable.GetModeOneText(), StringTable.GetModeTwoText()) & StringTable.GetString4919() & dr1(StringTable.GetText3667()) & StringTable.GetText3782() & rs_book(StringTable.GetText3667()), True, True, StringTable.GetEmptyText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4920() & rs_book(StringTable.GetText3667()) & StringTable.GetText3782() & dr1(StringTable.GetText3667()), True, True, StringTable.GetEmptyText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4921() & rs_book(StringTable.GetString4662()).ToString & StringTable.GetText3712() & dr1(StringTable.GetText3667()), False, True, StringTable.GetEmptyText())
                Dim kssl As Integer = dr1(StringTable.GetStringSlot2312())
                Try
                    If Not DateHelper.IsBlankDateValue(dr1(StringTable.GetString4922())) Then kssl = DataHelpers.ParseCodeSegment(dr1(StringTable.GetString4922()), False)
                Catch
                End Try
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4923() & IIf(ReadKind = 1, StringTable.GetModeOneText(), StringTable.GetModeTwoText()) & StringTable.GetString4924() & PeriodHelpers.FormatPeriod(kssl, dr1(StringTable.GetString4831())) & StringTable.GetText3712() & rs_book(StringTable.GetText3667()), False, True, StringTable.GetEmptyText())
            End While
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            If cmd1 IsNot Nothing Then DataHelpers.CloseResources(cmd1, dr1, Nothing)
        End Try
    End Sub
    Private Sub OnRowSelected(ByVal sender As Object, ByVal e As EventArgs)
        OnRefreshClick(sender, e)
    End Sub
    Private Sub OnRefreshClicked(sender As Object, e As EventArgs)
        FillReportGrid(SelectedPeriod, StringTable.GetText3667())
        UpdateSummaryLabels()
    End Sub

    Private Sub OnSearchClicked(ByVal sender As Object, ByVal e As EventArgs)
        If IsNothing(Table.CurrentCell) Then Exit Sub
        If CType(SearchInput, TextBox).Text.Trim <> StringTable.GetEmptyText() Then
            Dim num As Double() = New Double(11) {}
            Dim resultColumnName As String = IIf(GetRadioButton01.Checked, StringTable.GetString4654(), StringTable.GetString4655())
            For index = 0 To Table.RowCount - 1
                Try
                    Table.Rows(index).Visible = IIf(Table.Rows(index).Cells(Table.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(CType(SearchInput, TextBox).Text.ToUpper) > -1, True, False)
                    If Table.Rows(index).Visible = True Then
                        num(0) += CellAmount(Table(StringTable.GetString4680(), index).Value)
                        num(1) += CellAmount(Table(StringTable.GetString3836(), index).Value)
                        num(2) += CellAmount(Table(StringTable.GetString3837(), index).Value)
                        num(3) += CellAmount(Table(StringTable.CachedText1283(), index).Value)
                        num(4) += CellAmount(Table(StringTable.GetString4681(), index).Value)
                        If Len(Table(StringTable.GetString4684(), index).Value) > 0 And Table(StringTable.GetString4684(), index).Value <> StringTable.GetString1102() Then num(5) += 1
                        If Len(Table(StringTable.GetString4688(), index).Value) > 0 And Table(StringTable.GetString4688(), index).Value <> StringTable.GetString1102() Then num(6) += 1
                        If Len(Table(StringTable.GetString4690(), index).Value) > 0 And Table(StringTable.GetString4690(), index).Value <> StringTable.GetString1102() Then num(7) += 1
                        If Table(resultColumnName, index).Value = StringTable.CachedText1436() Then num(8) += 1
                        If Table(resultColumnName, index).Value = StringTable.CachedText1438() Then num(9) += 1
                        If Table(resultColumnName, index).Value = StringTable.CachedText1210() Then num(10) += 1
                        If Table(resultColumnName, index).Value = StringTable.GetString1102() Then num(11) += 1
                    End If
                Catch
                End Try
            Next
            ApprovedCountLabel.Text = StringTable.GetString4710() & num(8) & StringTable.GetSuffixText()
            RejectedCountLabel.Text = StringTable.GetString4711() & num(9) & StringTable.GetSuffixText()
            PendingCountLabel.Text = StringTable.GetString4712() & num(10) & StringTable.GetSuffixText()
            ClosedCountLabel.Text = StringTable.GetString4713() & num(11) & StringTable.GetSuffixText()
            GetLabel04.Text = num(5)
            GetLabel03.Text = num(6)
            GetLabel02.Text = num(7)
            RowCountLabel.Text = Table.Rows.GetRowCount(DataGridViewElementStates.Visible)
            AmountLabel1.Text = NumTool.GetRoundedVal(num(0), 2, CType(1, NumTool.RoundType))
            AmountLabel2.Text = NumTool.GetRoundedVal(num(1), 2, CType(1, NumTool.RoundType))
            AmountLabel3.Text = NumTool.GetRoundedVal(num(2), 2, CType(1, NumTool.RoundType))
            AmountLabel4.Text = NumTool.GetRoundedVal(num(3), 2, CType(1, NumTool.RoundType))
            AmountLabel5.Text = NumTool.GetRoundedVal(num(4), 2, CType(1, NumTool.RoundType))
            SetButton08.Visible = True
            Table.Focus()
        Else
            MsgBox(StringTable.LazyString1993(), vbOKOnly)
        End If
    End Sub
    Private Sub OnShowAllClicked(ByVal sender As Object, ByVal e As EventArgs)
        For index = 0 To Table.RowCount - 1
            Try
                Table.Rows(index).Visible = True
            Catch
            End Try
        Next
    End Sub
    Private Sub OnModeAClicked(ByVal sender As Object, ByVal e As EventArgs)
        Read2ChoiceButton.BackColor = Color.White
        Read1ChoiceButton.BackColor = Color.LightCyan
        FillReportGrid(SelectedPeriod, StringTable.GetString4925())
    End Sub
    Private Sub OnModeBClicked(ByVal sender As Object, ByVal e As EventArgs)
        Read2ChoiceButton.BackColor = Color.LightCyan
        Read1ChoiceButton.BackColor = Color.White
        FillReportGrid(SelectedPeriod, StringTable.GetString4926())
    End Sub
    Private Sub SetStatusForChecked(ByVal share_state As String)
        Dim sliectDN As String = IIf(share_state = StringTable.CachedText1436(), StringTable.GetString4927(), IIf(share_state = StringTable.CachedText1438(), StringTable.GetString4928(), IIf(share_state = StringTable.CachedText1210(), StringTable.GetString4627(), StringTable.GetString4929())))
        Dim item As Integer = 0
        Try
            For index = 0 To Table.RowCount - 1
                Try
                    If Table(StringTable.GetString4707(), index).Value Then item += 1
                Catch
                End Try
            Next
        Catch
        End Try
        If item > 0 Then
            Try
                If MsgBox(StringTable.GetString4930() & sliectDN & StringTable.GetString4931() & item & StringTable.GetString4932(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim num2 As Integer = 0
                    For index = 0 To Table.RowCount - 1
                        Try
                            If Table(StringTable.GetString4707(), index).Value Then
                                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4762() & share_state & StringTable.GetText3712() & Table(StringTable.GetString3946(), index).Value, False, True, StringTable.GetEmptyText())
                                Table(StringTable.GetString4654(), index).Value = share_state
                                Table(StringTable.GetString4707(), index).Value = False
                                num2 += 1
                            End If
                        Catch
                        End Try
                    Next
                    MsgBox(StringTable.GetString1059() & num2 & StringTable.GetString4933() & sliectDN & StringTable.GetString4934(), MsgBoxStyle.Information)
                End If
            Catch
            End Try
            Exit Sub
        End If
        Try
            If _currentRowIndex >= 0 Then
                If MsgBox(StringTable.GetString4930() & sliectDN & StringTable.GetString4935() & Table(StringTable.GetString4666(), _currentRowIndex).Value & StringTable.GetSuffixText(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4762() & share_state & StringTable.GetText3712() & Table(StringTable.GetString3946(), _currentRowIndex).Value, False, True, StringTable.GetEmptyText())
                    Table(StringTable.GetString4654(), _currentRowIndex).Value = share_state
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub OnMarkApprovedClicked(sender As Object, e As EventArgs)
        SetStatusForChecked(StringTable.CachedText1436())
        Table.Focus()
    End Sub
    Private Sub OnMarkRejectedClicked(sender As Object, e As EventArgs)
        SetStatusForChecked(StringTable.CachedText1438())
        Table.Focus()
    End Sub
    Private Sub OnMarkPendingClicked(sender As Object, e As EventArgs)
        SetStatusForChecked(StringTable.CachedText1210())
        Table.Focus()
    End Sub
    Private Sub OnMarkClosedClicked(sender As Object, e As EventArgs)
        SetStatusForChecked(StringTable.GetString1102())
        Table.Focus()
    End Sub
    Private Sub OnToggleEditClicked(sender As Object, e As EventArgs)
        SaveVisibleRows(True)
    End Sub
End Class
End Namespace
