Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports DataEntry
Imports Localization
Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    Public ExtraFilter As String
    Private _categoryFilter As String
    Private _queryClauseTwo As String
    Private _currentFilter As String
    Private _currentOrder As String
    Private _currentFilter2 As String
    Private _prefixCode As String
    Private _dateFilter As String
    Private _optionalClauseOne As String
    Private _extraCode As String
    Private _columnsReordered As Boolean
    Public ReadOnly ActiveStatusValue As Object
    Public ReadOnly ClosedStatusValue As Object
    Private _attemptCount As Integer
    Private FilterQueryText As String
    Private SelectedRowIndex As Integer

    Public Sub RefreshGrid(Optional ByVal ByOrder As Integer = -1)
        Dim foxDBConnect As OleDb.OleDbConnection
        Dim CloseConection As Boolean = False

        If (ByOrder = -1 Or ByOrder = DataHelpers.RunCounter) Then
            ByOrder = DataHelpers.RunCounter
            foxDBConnect = DataHelpers.Db.connectionString
            Me.GridPanel.DbSourcePath = DataHelpers.CurrentPath
            Me.GridPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020
        Else

            Try
                If ByOrder > 0 Then
                    foxDBConnect = New OleDbConnection(StringTable.LazyString1955 & DataHelpers.PreviousBasePath & StringTable.GetString1043 & ByOrder & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.ConnectionStringTail)
                    foxDBConnect.Open()
                    CloseConection = True
                    Me.GridPanel.DbSourcePath = DataHelpers.PreviousBasePath & StringTable.GetString1043 & ByOrder
                    Me.GridPanel.DbSourceFile = DataHelpers.PreviousBasePath & StringTable.GetString1043 & ByOrder & StringTable.GetString1020
                Else
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End Try
        End If

        If (_documentCode.ToUpper() = StringTable.CachedText1270) Then
            GetColumn46.DataPropertyName = StringTable.EmptyText
            GetColumn45.DataPropertyName = StringTable.EmptyText
            GetColumn44.DataPropertyName = StringTable.EmptyText
            GetColumn47.DataPropertyName = StringTable.EmptyText

            GetColumn46.Visible = False
            GetColumn45.Visible = False
            GetColumn44.Visible = False
            GetColumn47.Visible = False
        End If

        Dim FrstCrStr As String

        If _columnsReordered Then
            FrstCrStr = StringTable.EmptyText
            If (DataHelpers.baseCommandText = StringTable.EmptyText) Then
                FrstCrStr = IIf(_baseSql.ToUpper.Trim.IndexOf(StringTable.GetString1045) = -1, StringTable.StringAt7238, StringTable.EmptyText)
            Else
                FrstCrStr = IIf(DataHelpers.baseCommandText.ToUpper.Trim.IndexOf(StringTable.GetString1045) = -1, StringTable.StringAt7238, StringTable.EmptyText)
            End If
            GetTextColumn17.DataPropertyName = StringTable.GetStringSlot2368
            GetColumn36.DataPropertyName = StringTable.GetStringSlot2655

            queryStr = StringTable.GetCachedString2847 & _viewMode
            If DateFilterMode > 0 Then
                queryStr &= StringTable.StringAt7239
                If Not GetDatePicker4.IsBlankDate Then queryStr &= StringTable.StringAt7240 & GetDatePicker4.SetDateInSaveFormat
                If Not GetDatePicker3.IsBlankDate Then queryStr &= StringTable.StringAt7241 & GetDatePicker3.SetDateInSaveFormat
            End If
            If IncludeMatches Then
                queryStr += StringTable.StringAt7242 & BalanceTools.Choice47
            Else
                queryStr += StringTable.StringAt7243 & BalanceTools.Choice47
            End If
            queryStr += _dateFilter
            queryStr += _categoryFilter
            queryStr += _queryClauseTwo
            queryStr += _currentFilter
            queryStr += _currentOrder
            queryStr += _currentFilter2
            queryStr += _prefixCode
            If DateFilterMode > 0 Then
                queryStr += _optionalClauseOne
                queryStr += _extraCode
            End If
            If Not (ExtraFilter.Trim = StringTable.EmptyText) Then
                queryStr &= ExtraFilter
            End If
            If Not (FilterQueryText.Trim = StringTable.EmptyText) Then
                queryStr &= FilterQueryText
            End If

            mySWTOOL.melraRel.SetDllGridFld(Me.GridPanel, Me.GridPanel.DbSourcePath, queryStr & FrstCrStr, StatusFiles.TitleText)

            CalculateTotals()
            UpdateControlStates()
            If CDbl(DataHelpers.CodeMode) <> 1 Then
                Try
                    For aa As Integer = 0 To Me.DataGrid1.RowCount - 1
                        If (DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt7244 & Me.DataGrid1.Item(StringTable.GetString968, aa).Value, True) = StringTable.GetString1018) Then
                            Me.DataGrid1.Rows(aa).Visible = False
                        End If
                    Next
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
            End If

            Try
                Me.DataGrid1.Sort(GetTextColumn19, ListSortDirection.Ascending)
            Catch ex As Exception
                Dim Erx As Exception = ex
            End Try
        Else

            Try

                Dim foxDBComnd As OleDbCommand = Nothing
                Dim foxDBRead As OleDbDataReader
                Dim orderCrNo As Integer = 0
                Dim orderRept As Integer = 0
                Dim bOk As Boolean = False
                Dim ThisMonthNo As Integer = 0
                Dim crFltr As String
                crFltr = StringTable.EmptyText
                If (DataHelpers.baseCommandText = StringTable.EmptyText) Then
                    crFltr = IIf(_baseSql.ToUpper.Trim.IndexOf(StringTable.GetString1045) = -1, StringTable.StringAt7238, StringTable.EmptyText)
                    If Not (ExtraFilter.Trim = StringTable.EmptyText) Then
                        foxDBComnd = New OleDbCommand(_baseSql & ExtraFilter & crFltr, foxDBConnect)
                    Else
                        foxDBComnd = New OleDbCommand(_baseSql & crFltr, foxDBConnect)
                    End If
                Else
                    crFltr = IIf(DataHelpers.baseCommandText.ToUpper.Trim.IndexOf(StringTable.GetString1045) = -1, StringTable.StringAt7238, StringTable.EmptyText)
                    foxDBComnd = New OleDbCommand(DataHelpers.baseCommandText, foxDBConnect)
                End If
                foxDBRead = foxDBComnd.ExecuteReader()
                Try
                DataGrid1.Rows.Clear()
                While foxDBRead.Read()
                    bOk = True
                    If CurrentMode = AdminRole Then
                        ThisMonthNo = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt7245 & foxDBRead.Item(StringTable.StringAt6489), True)
                        If IncludeMatches Then
                            bOk = IIf(ThisMonthNo = BalanceTools.Choice47, True, False)
                        Else
                            bOk = IIf(ThisMonthNo <> BalanceTools.Choice47, True, False)
                        End If
                    End If
                    If bOk And Me.cmbMoth.SelectedIndex > 0 Then
                        Try
                            orderCrNo = GetMon(foxDBRead.Item(StringTable.StringAt7246), True)
                            If Me.cmbMoth.SelectedIndex = 13 Then
                                bOk = IIf(orderCrNo = 4 Or orderCrNo = 5 Or orderCrNo = 6, True, False)
                            ElseIf Me.cmbMoth.SelectedIndex = 14 Then
                                bOk = IIf(orderCrNo = 7 Or orderCrNo = 8 Or orderCrNo = 9, True, False)
                            ElseIf Me.cmbMoth.SelectedIndex = 15 Then
                                bOk = IIf(orderCrNo = 10 Or orderCrNo = 11 Or orderCrNo = 12, True, False)
                            ElseIf Me.cmbMoth.SelectedIndex = 16 Then
                                bOk = IIf(orderCrNo = 1 Or orderCrNo = 2 Or orderCrNo = 3, True, False)
                            ElseIf Me.cmbMoth.SelectedIndex = 17 Then
                                bOk = IIf(foxDBRead.Item(StringTable.StringAt7246) = DataHelpers.ReferenceDate, True, False)
                            Else
                                bOk = IIf(orderCrNo = (Me.cmbMoth.SelectedIndex + IIf((Me.cmbMoth.SelectedIndex - 1) > 8, -9, 3)), True, False)
                            End If
                        Catch
                            bOk = False
                        End Try
                    End If
                    If bOk And Me.cmbColor.SelectedIndex > 0 Then
                        bOk = IIf(foxDBRead.Item(StringTable.CachedText6030) = Me.cmbColor.SelectedIndex, True, False)
                    End If
                    If bOk And Me.cmbCredite.SelectedIndex > 0 Then
                        bOk = IIf(foxDBRead.Item(StringTable.GetStringSlot2366) = Me.cmbCredite.SelectedIndex, True, False)
                    End If
                    If bOk And bTpLchg().SelectedIndex > 0 Then
                        If (CurrentMode = ModeSummary And (bTpLchg().SelectedIndex = 3 Or bTpLchg().SelectedIndex = 4)) Then
                            If foxDBRead.Item(StringTable.GetStringSlot2368) = StringTable.SpecialTypeText Then
                                If (foxDBRead.Item(StringTable.StringAt7216) <> 3 And foxDBRead.Item(StringTable.StringAt7216) <> 5 And foxDBRead.Item(StringTable.StringAt7216) <> 6 And foxDBRead.Item(StringTable.StringAt7216) <> 7) Then
                                    If bTpLchg().SelectedIndex = 4 Then
                                        bOk = IIf(foxDBRead.Item(StringTable.CachedText6030) = 1 Or (foxDBRead.Item(StringTable.CachedText6030) = 2 And foxDBRead.Item(StringTable.CachedString732) <= 250000), True, False)
                                    Else
                                        bOk = IIf(foxDBRead.Item(StringTable.CachedText6030) = 2 And foxDBRead.Item(StringTable.CachedString732) > 250000, True, False)
                                    End If
                                Else
                                    bOk = False
                                End If
                            Else
                                bOk = False
                            End If

                        Else
                            bOk = IIf(foxDBRead.Item(StringTable.GetStringSlot2368) = bTpLchg.Text, True, False)
                        End If
                    End If
                    If bOk And cmbCpayd.SelectedIndex > 0 Then
                        bOk = IIf(((cmbCpayd.SelectedIndex = 1 And foxDBRead.Item(StringTable.StringAt6533) > 0) Or
                            (cmbCpayd.SelectedIndex = 2 And foxDBRead.Item(StringTable.StringAt6533) = 0)), True, False)
                    End If
                    If bOk And GetUnitCombo.SelectedIndex > 0 Then
                        bOk = IIf(foxDBRead.Item(StringTable.GetStringSlot2417) = GetUnitCombo.Text, True, False)
                    End If
                    If bOk And GetOptionRadio.Checked And (SelectedRowIndex > 0 Or Not (GetInputTextbox.Text.Trim = StringTable.EmptyText)) Then
                        Try
                            bOk = IIf((foxDBRead.Item(StringTable.CachedString784) = SelectedRowIndex) Or (foxDBRead.Item(StringTable.JobNumberText).ToString.Trim = GetInputTextbox.Text.Trim), True, False)
                        Catch
                            bOk = False
                        End Try
                    End If
                    If bOk And (DateFilterMode > 0) Then
                        If (foxDBRead.Item(StringTable.GetStringSlot2655).ToString = StringTable.GetString1018) Then
                            bOk = False
                        Else
                            Try
                                If bOk Then
                                    If Not GetDatePicker4.IsBlankDate Then
                                        bOk = IIf(foxDBRead.Item(StringTable.StringAt7231) >= GetDatePicker4.SetDateInSaveFormat, True, False)
                                    End If
                                End If
                                If bOk Then
                                    If Not GetDatePicker3.IsBlankDate Then
                                        bOk = IIf(foxDBRead.Item(StringTable.StringAt7231) <= GetDatePicker3.SetDateInSaveFormat, True, False)
                                    End If
                                End If
                            Catch
                            End Try
                            If (foxDBRead.Item(StringTable.StringAt6508) <= 0 And (DateFilterMode = ActiveStatusValue Or DateFilterMode = ClosedStatusValue)) Then
                                bOk = False
                            Else
                                If (DateFilterMode = ActiveStatusValue Or DateFilterMode = ClosedStatusValue) Then
                                    If ((GetScaleCombo.SelectedIndex = 1) Or (DateFilterMode = ClosedStatusValue)) Then
                                        If (foxDBRead.Item(StringTable.StringAt7231).ToString.Trim <> StringTable.EmptyText) Then
                                            Dim i98 As Integer
                                            If Not GetDatePicker.IsBlankDate Then
                                                i98 = ImportModule.CountDaysBetween(foxDBRead.Item(StringTable.StringAt7231), GetDatePicker.SetDateInSaveFormat, True)
                                            Else
                                                i98 = ImportModule.CountDaysBetween(foxDBRead.Item(StringTable.StringAt7231), DataHelpers.ReferenceDate, True)
                                            End If

                                            If (i98 > 0) Then
                                                bOk = True
                                            Else
                                                bOk = False
                                            End If
                                        End If
                                    ElseIf (GetScaleCombo.SelectedIndex = 2) Then
                                        If (foxDBRead.Item(StringTable.StringAt7231).ToString.Trim <> StringTable.EmptyText) Then
                                            Dim i98 As Integer
                                            If Not GetDatePicker.IsBlankDate Then
                                                i98 = ImportModule.CountDaysBetween(foxDBRead.Item(StringTable.StringAt7231), GetDatePicker.SetDateInSaveFormat, True)
                                            Else
                                                i98 = ImportModule.CountDaysBetween(foxDBRead.Item(StringTable.StringAt7231), DataHelpers.ReferenceDate, True)
                                            End If
                                            If (i98 > 0) Then
                                                bOk = False
                                            Else
                                                bOk = True
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                            If (bOk) Then
                                If (bOk And GetComboBox02.SelectedIndex > 0) Then
                                    bOk = IIf(foxDBRead.Item(StringTable.StringAt7247) = GetComboBox02.SelectedIndex, True, False)
                                End If
                            End If
                            If (bOk And GetComboBox01.SelectedIndex > 0) Then
                                orderCrNo = GetMon(foxDBRead.Item(StringTable.StringAt7246), True)
                                If GetComboBox01.SelectedIndex = 13 Then
                                    bOk = IIf(orderCrNo = 4 Or orderCrNo = 5 Or orderCrNo = 6, True, False)
                                ElseIf GetComboBox01.SelectedIndex = 14 Then
                                    bOk = IIf(orderCrNo = 7 Or orderCrNo = 8 Or orderCrNo = 9, True, False)
                                ElseIf GetComboBox01.SelectedIndex = 15 Then
                                    bOk = IIf(orderCrNo = 10 Or orderCrNo = 11 Or orderCrNo = 12, True, False)
                                ElseIf GetComboBox01.SelectedIndex = 16 Then
                                    bOk = IIf(orderCrNo = 1 Or orderCrNo = 2 Or orderCrNo = 3, True, False)
                                Else
                                    bOk = IIf(orderCrNo = (GetComboBox01.SelectedIndex + IIf((GetComboBox01.SelectedIndex - 1) > 8, -9, 3)), True, False)
                                End If
                            End If
                            If (bOk And GetRadioButton01.Checked And Not (GetHelpBox06.Text.Trim = StringTable.EmptyText)) Then
                                bOk = IIf((foxDBRead.Item(StringTable.LazyString2009) = GetHelpBox06.HelpValues(GetHelpBox06.HelpValues.Length - 1)), True, False)
                            End If
                        End If
                    End If
                    If bOk = True Then
                        DataGrid1.Rows.Add(1)
                        LoadGridRow(orderRept, foxDBRead)
                        orderRept += 1
                    End If
                End While
                Finally
                foxDBRead.Close()
                End Try
                foxDBComnd.Dispose()

                CalculateTotals()
                UpdateControlStates()
                If CDbl(DataHelpers.CodeMode) <> 1 Then
                    Try
                        For orderRept = 0 To Me.DataGrid1.RowCount - 1
                            If (DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt7244 & Me.DataGrid1.Item(StringTable.GetString968, orderRept).Value, True) = StringTable.GetString1018) Then
                                Me.DataGrid1.Rows(orderRept).Visible = False
                            End If
                        Next
                    Catch
                    End Try
                End If

                Try
                    Me.DataGrid1.Sort(GetTextColumn19, ListSortDirection.Ascending)
                Catch ex As Exception
                    Dim Erx As Exception = ex
                End Try

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End If


        If CloseConection Then foxDBConnect.Close()
        _attemptCount = Me.DataGrid1.RowCount
        If DataHelpers.LimitRowCount Then
            If _attemptCount > DataHelpers.MaxRowCount Then
                For xm As Integer = DataHelpers.MaxRowCount To _attemptCount - 1
                    Try
                        Me.DataGrid1.Rows(xm).Visible = False
                    Catch
                    End Try
                Next
                MsgBox(StringTable.StringAt7248, MsgBoxStyle.Information)
                Me.DataGrid1.Focus()
            Else

            End If
        Else

        End If

    End Sub
End Class
End Namespace
