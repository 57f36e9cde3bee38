Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports myGTOOL

Namespace App
Partial Public Class ReportForm
    Inherits Form

    Private Sub FillReportGrid(ByVal tableName As String, Optional ByVal orderColumn As String = "TABID")
        If IsCancelled = True Then

            Call SaveVisibleRows(False)

            Try


                Me.ReportGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                Me.ReportGrid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

                SelectedPeriod = tableName

                ' ===================================================================================================
                Dim whereClause As String = StringTable.GetEmptyText()

                If Me.TypeComboBox.SelectedIndex > 0 Then
                    whereClause += StringTable.GetString4632() & _
                                        IIf(Me.TypeComboBox.SelectedIndex = 1, StringTable.GetAlternateCondition(), StringTable.GetEmptyText()) & _
                          StringTable.GetString1059()
                End If

                If Me.FilterComboBox1.SelectedIndex > 0 Then
                    whereClause += StringTable.GetString4633() + Me.FilterComboBox1.Text + StringTable.GetString1059()
                End If

                If Me.FilterComboBox2.SelectedIndex > 0 Then
                    whereClause += StringTable.GetString4634() + Me.FilterComboBox2.Text + StringTable.GetString1059()
                End If

                If Me.GetComboBox01.SelectedIndex > 0 Then
                    whereClause += StringTable.GetString4635() + Me.GetComboBox01.Text + StringTable.GetString1059()
                End If

                '추가검색조건
                Dim statusColumn As String
                Dim lastIndex As Integer
                Dim i As Integer

                Try

                    If SelectedRows.Count > 0 Then
                        whereClause += StringTable.GetString4636()
                        lastIndex = SelectedRows.Count - 1

                        For i = 0 To lastIndex
                            whereClause += IIf(i = 0, StringTable.GetEmptyText(), StringTable.GetString1076()) & _
                                  StringTable.GetString1059() & _
                                  SelectedRows(i) & _
                                  StringTable.GetString1059()
                        Next

                        whereClause += StringTable.GetClosingText()
                    End If
                Catch

                End Try

                If Me.ConditionComboBox1.SelectedIndex > 0 Then
                    Select Case Me.ConditionComboBox1.SelectedIndex
                        Case 1
                            whereClause += StringTable.GetString4637()
                        Case 2
                            whereClause += StringTable.GetString4638()
                        Case 3
                            whereClause += StringTable.GetString4639()
                        Case 4
                            whereClause += StringTable.GetString4640()
                    End Select
                End If

                If Me.ConditionComboBox2.SelectedIndex > 0 Then
                    Select Case Me.ConditionComboBox2.SelectedIndex
                        Case 1
                            whereClause += StringTable.GetString4641()
                        Case 2
                            whereClause += StringTable.GetString4642()
                        Case 3
                            whereClause += StringTable.GetString4643()
                        Case 4
                            whereClause += StringTable.GetString4644()
                    End Select
                End If

                If Me.ConditionComboBox3.SelectedIndex > 0 Then
                    Select Case Me.ConditionComboBox3.SelectedIndex
                        Case 1
                            whereClause += StringTable.GetString4645()
                        Case 2
                            whereClause += StringTable.GetString4646()
                        Case 3
                            whereClause += StringTable.GetString4647()
                        Case 4
                            whereClause += StringTable.GetString4648()
                    End Select
                End If

                If Me.PeriodComboBox.SelectedIndex > 0 Then
                    whereClause += IIf(IsNumeric(Me.PeriodComboBox.Text), _
                           StringTable.GetString4649() + _
                                  Mid(Me.PeriodComboBox.Text, 3, 4) + _
                                  StringTable.GetString4650() + _
                                  Mid(Me.PeriodComboBox.Text, 1, 2) + _
                                  StringTable.GetString4651() + _
                                  Mid(Me.PeriodComboBox.Text, 3, 4) + _
                                  StringTable.GetString4652(), _
                           StringTable.GetString4653() + Me.PeriodComboBox.Text + StringTable.GetString1059()
                          )
                End If

                Dim statusFilter As String

                If Me.StatusCheckBox1.Checked Or Me.StatusCheckBox3.Checked Or Me.StatusCheckBox4.Checked Or Me.StatusCheckBox2.Checked Then

                    statusFilter = StringTable.GetEmptyText()

                    If Me.StatusCheckBox1.Checked Then
                        statusFilter += IIf(statusFilter.Trim = StringTable.GetEmptyText(), StringTable.GetEmptyText(), StringTable.GetString1076()) & StringTable.GetString1059() & StringTable.GetString1102() & StringTable.GetString1059()
                    End If

                    If Me.StatusCheckBox2.Checked Then
                        statusFilter += IIf(statusFilter.Trim = StringTable.GetEmptyText(), StringTable.GetEmptyText(), StringTable.GetString1076()) & StringTable.GetString1059() & StringTable.CachedText1210() & StringTable.GetString1059()
                    End If

                    If Me.StatusCheckBox3.Checked Then
                        statusFilter += IIf(statusFilter.Trim = StringTable.GetEmptyText(), StringTable.GetEmptyText(), StringTable.GetString1076()) & StringTable.GetString1059() & StringTable.CachedText1436() & StringTable.GetString1059()
                    End If

                    If Me.StatusCheckBox4.Checked Then
                        statusFilter += IIf(statusFilter.Trim = StringTable.GetEmptyText(), StringTable.GetEmptyText(), StringTable.GetString1076()) & StringTable.GetString1059() & StringTable.CachedText1438() & StringTable.GetString1059()
                    End If

                    statusFilter = StringTable.GetString1052() & IIf(Me.GetRadioButton01.Checked, StringTable.GetString4654(), StringTable.GetString4655()) & StringTable.GetString4656() & statusFilter & StringTable.GetClosingText()

                    whereClause += statusFilter

                End If

                Caption = whereClause

                ' ===================================================================================================

                Try
                    Me.ReportGrid.Columns.Clear()
                Catch

                End Try

                DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _
                  StringTable.GetString4657() + _
                  tableName + _
                  StringTable.GetText3657() + _
                  whereClause + _
                  StringTable.GetOrderByText() + _
                  orderColumn, _
                  Me.ReportGrid)


                If Me.ReportGrid.ColumnCount > 16 Then

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetStringSlot2616(), StringTable.GetString4658(), 150, True, True, False, True, True, False, 0, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString3815(), StringTable.GetString4659(), 225, True, True, False, True, True, False, 1, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4660(), StringTable.GetString4661(), 50, True, True, False, True, True, False, 2, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4662(), StringTable.GetString4663(), 60, True, True, False, True, True, False, 3, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4664(), StringTable.GetString4665(), 60, True, True, False, True, True, False, 4, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4666(), _
                                       IIf(tableName = StringTable.GetString4667() Or _
                                           tableName = StringTable.GetString4668() Or _
                                           tableName = StringTable.GetString4669() Or _
                                           tableName = StringTable.GetString4670(), StringTable.GetString4671(), StringTable.GetCachedString2914()) & _
                                       StringTable.GetString4672(), 125, True, True, False, True, True, False, 5, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4673(), _
                                       IIf(tableName = StringTable.GetString4667() Or _
                                           tableName = StringTable.GetString4668() Or _
                                           tableName = StringTable.GetString4669() Or _
                                           tableName = StringTable.GetString4670(), StringTable.GetString4671(), StringTable.GetCachedString2914()) & _
                                       StringTable.GetString4674(), 90, True, True, False, True, True, False, 6, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString3826(), StringTable.GetCachedString2741(), 60, True, True, False, True, True, False, 7, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetStringSlot2644(), StringTable.GetString4675(), 75, True, True, False, True, True, False, 8, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4676(), StringTable.GetString4677(), 75, True, True, False, True, True, False, 9, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4678(), StringTable.GetString4679(), 100, False, True, False, True, True, False, 10, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4680(), StringTable.GetText3525(), 100, False, True, False, True, True, False, 11, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString3836(), StringTable.GetColumnHeader1(), 80, False, True, False, True, True, False, 12, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString3837(), StringTable.GetColumnHeader2(), 80, False, True, False, True, True, False, 13, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.CachedText1283(), StringTable.GetColumnHeader3(), 80, False, True, False, True, True, False, 14, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4681(), StringTable.GetStringSlot2476(), 80, False, True, False, True, True, False, 15, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4655(), StringTable.GetString4682(), 50, True, True, False, True, True, False, 16, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4654(), StringTable.GetString4683(), 50, True, True, False, True, True, False, 17, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4684(), StringTable.GetString4685(), 50, True, True, False, True, True, False, 18, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4686(), StringTable.GetString4687(), 70, True, True, False, True, True, False, 19, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4688(), StringTable.GetString4689(), 50, True, True, False, True, True, False, 20, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString3915(), StringTable.GetString3916(), 70, True, True, False, True, True, False, 21, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4690(), StringTable.GetString4691(), 50, True, True, False, True, True, False, 22, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4692(), StringTable.GetString4693(), 70, True, True, False, True, True, False, 23, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4694(), StringTable.GetString4694(), 100, False, False, False, True, True, False, 24, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4695(), StringTable.GetString4695(), 100, False, False, False, True, True, False, 25, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4696(), StringTable.GetString4696(), 100, False, False, False, True, True, False, 26, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString3917(), StringTable.GetString4629(), 60, True, True, False, True, True, False, 27, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4630(), StringTable.GetString4631(), 70, True, True, False, True, True, False, 28, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4697(), StringTable.GetString4698(), 100, True, True, False, True, True, False, 29, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString3827(), StringTable.GetString4699(), 70, True, True, False, True, True, False, 30, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4700(), StringTable.GetString4701() & _
                                                            IIf(tableName = StringTable.GetString4669() Or _
                                                                tableName = StringTable.GetString4670(), StringTable.GetString4671(), StringTable.GetCachedString2914()) & _
                                                                StringTable.GetString4672(), 100, True, IIf(tableName = StringTable.GetString4702() Or _
                                                                                        tableName = StringTable.GetString4669() Or _
                                                                                        tableName = StringTable.GetString4670() Or _
                                                                                        tableName = StringTable.GetString4703(), True, False), False, True, True, False, 31, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4704(), StringTable.GetString4701() & _
                                                            IIf(tableName = StringTable.GetString4669() Or _
                                                                tableName = StringTable.GetString4670(), StringTable.GetString4671(), StringTable.GetCachedString2914()) & _
                                                        StringTable.GetString4674(), 80, True, _
                                                        IIf(tableName = StringTable.GetString4702() Or _
                                                            tableName = StringTable.GetString4669() Or _
                                                            tableName = StringTable.GetString4670() Or _
                                                            tableName = StringTable.GetString4703(), True, False), _
                                       False, True, True, False, 32, False)


                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString4705(), StringTable.GetString4705(), 30, False, False, False, True, True, True, 33, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString3904(), StringTable.GetString4706(), 85, True, True, False, True, True, False, 34, False)

                    GridTool.GrdColAdd(Me.ReportGrid, StringTable.GetString3946(), StringTable.GetString3946(), 100, False, True, False, True, True, False, 35, False)

                    '시스템리턴컬럼
                    Me.ReportGrid.Columns.Item(StringTable.GetString4704()).DisplayIndex = Me.ReportGrid.Columns.Item(StringTable.GetString4666()).DisplayIndex
                    Me.ReportGrid.Columns.Item(StringTable.GetString4700()).DisplayIndex = Me.ReportGrid.Columns.Item(StringTable.GetString4704()).DisplayIndex

                    '매입처코드, 매출처코드
                    Me.ReportGrid.Columns.Item(StringTable.GetString4654()).DisplayIndex = 0
                    Me.ReportGrid.Columns.Item(StringTable.GetString4655()).DisplayIndex = 1

                    Dim checkColumn As New DataGridViewCheckBoxColumn()
                    checkColumn.Name = StringTable.GetString4705()
                    checkColumn.HeaderText = StringTable.GetString3865()
                    checkColumn.DataPropertyName = StringTable.GetText3662()
                    checkColumn.DisplayIndex = 0
                    checkColumn.Width = 30
                    checkColumn.ReadOnly = False
                    Me.ReportGrid.Columns.Add(checkColumn)

                    Me.ReportGrid.Columns.Item(StringTable.GetString4707()).DisplayIndex = 0
                    Me.ReportGrid.Columns.Item(StringTable.GetString4684()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Me.ReportGrid.Columns.Item(StringTable.GetString4686()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Me.ReportGrid.Columns.Item(StringTable.GetString4688()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Me.ReportGrid.Columns.Item(StringTable.GetString3915()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Me.ReportGrid.Columns.Item(StringTable.GetString4690()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Me.ReportGrid.Columns.Item(StringTable.GetString4692()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                    Me.ReportGrid.Columns.Item(StringTable.GetString4655()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Me.ReportGrid.Columns.Item(StringTable.GetString4654()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                    '매입처, 매출처
                    Me.ReportGrid.Columns.Item(StringTable.GetString4655()).ToolTipText = StringTable.GetString4708()
                    Me.ReportGrid.Columns.Item(StringTable.GetString4654()).ToolTipText = StringTable.GetString4708()

                    '선납, 예치금, 마감예치금
                    Me.ReportGrid.Columns.Item(StringTable.GetString4684()).ToolTipText = StringTable.GetString4709()
                    Me.ReportGrid.Columns.Item(StringTable.GetString4688()).ToolTipText = StringTable.GetString4709()
                    Me.ReportGrid.Columns.Item(StringTable.GetString4690()).ToolTipText = StringTable.GetString4709()
                End If


                Try
                    Me.ReportGrid.RowTemplate.Height = 24
                    Me.ReportGrid.ColumnHeadersHeight = 45
                    Me.ReportGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.GetFontName(), 10)
                    Me.ReportGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.[Single]
                    Me.ReportGrid.DefaultCellStyle.Font = New Font(StringTable.GetFontName(), 10)
                    Me.ReportGrid.RowsDefaultCellStyle.Font = New Font(StringTable.GetFontName(), 10)
                    Me.ReportGrid.AlternatingRowsDefaultCellStyle.Font = New Font(StringTable.GetFontName(), 10)
                Catch

                End Try

                Dim totals(11) As Double
                statusColumn = IIf(Me.GetRadioButton01.Checked, StringTable.GetString4654(), StringTable.GetString4655())

                For iX As Integer = 0 To Me.ReportGrid.RowCount - 1
                    Try
                        totals(0) += CellAmount(Me.ReportGrid.Item(StringTable.GetString4680(), iX).Value)
                        totals(1) += CellAmount(Me.ReportGrid.Item(StringTable.GetString3836(), iX).Value)
                        totals(2) += CellAmount(Me.ReportGrid.Item(StringTable.GetString3837(), iX).Value)
                        totals(3) += CellAmount(Me.ReportGrid.Item(StringTable.CachedText1283(), iX).Value)
                        totals(4) += CellAmount(Me.ReportGrid.Item(StringTable.GetString4681(), iX).Value)

                        Try
                            If Len(Me.ReportGrid.Item(StringTable.GetString4684(), iX).Value) > 0 And Me.ReportGrid.Item(StringTable.GetString4684(), iX).Value <> StringTable.GetString1102() Then
                                totals(5) += 1
                            End If

                            If Len(Me.ReportGrid.Item(StringTable.GetString4688(), iX).Value) > 0 And Me.ReportGrid.Item(StringTable.GetString4688(), iX).Value <> StringTable.GetString1102() Then
                                totals(6) += 1
                            End If

                            If Len(Me.ReportGrid.Item(StringTable.GetString4690(), iX).Value) > 0 And Me.ReportGrid.Item(StringTable.GetString4690(), iX).Value <> StringTable.GetString1102() Then
                                totals(7) += 1
                            End If
                        Catch

                        End Try

                        If Me.ReportGrid.Item(statusColumn, iX).Value = StringTable.CachedText1436() Then
                            totals(8) += 1
                        End If

                        If Me.ReportGrid.Item(statusColumn, iX).Value = StringTable.CachedText1438() Then
                            totals(9) += 1
                        End If

                        If Me.ReportGrid.Item(statusColumn, iX).Value = StringTable.CachedText1210() Then
                            totals(10) += 1
                        End If

                        If Me.ReportGrid.Item(statusColumn, iX).Value = StringTable.GetString1102() Then
                            totals(11) += 1
                        End If

                    Catch

                    End Try
                Next

                Me.StatusCheckBox3.Text = StringTable.GetString4710() + CStr(totals(8)) + StringTable.GetClosingText()
                Me.StatusCheckBox4.Text = StringTable.GetString4711() + CStr(totals(9)) + StringTable.GetClosingText()
                Me.StatusCheckBox2.Text = StringTable.GetString4712() + CStr(totals(10)) + StringTable.GetClosingText()
                Me.StatusCheckBox1.Text = StringTable.GetString4713() + CStr(totals(11)) + StringTable.GetClosingText()

                Me.GetLabel04.Text() = CStr(totals(5))
                Me.GetLabel03.Text() = CStr(totals(6))
                Me.GetLabel02.Text() = CStr(totals(7))

                Me.RowCountLabel.Text = Me.ReportGrid.RowCount
                TotalLabel1.Text = myGTOOL.NumTool.GetRoundedVal(totals(0), 2, myGTOOL.NumTool.RoundType.Round)
                Me.TotalLabel2.Text = myGTOOL.NumTool.GetRoundedVal(totals(1), 2, myGTOOL.NumTool.RoundType.Round)
                Me.TotalLabel3.Text = myGTOOL.NumTool.GetRoundedVal(totals(2), 2, myGTOOL.NumTool.RoundType.Round)
                Me.TotalLabel4.Text = myGTOOL.NumTool.GetRoundedVal(totals(3), 2, myGTOOL.NumTool.RoundType.Round)
                Me.TotalLabel5.Text = myGTOOL.NumTool.GetRoundedVal(totals(4), 2, myGTOOL.NumTool.RoundType.Round)

                ResultPanel.Visible = True
                HighlightMismatchedRows()

                Me.ReportGrid.Focus()

            Catch
                MsgBox(Err.Description)
            End Try
        End If
    End Sub

    Private Shared Function CellAmount(ByVal value As Object) As Double
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CDbl(value)
    End Function

End Class
End Namespace
