Imports App.Forms
Imports Localization
Imports System.Data.OleDb

Namespace Reports
Partial Public Class DataEntryForm4
    Inherits Form

    Private Sub OnDateChanged(sender As Object, e As EventArgs)
        DirectCast(GetDateField(), MaskedTextBox).Text = GetPeriodBox().AddDaysInDate(GetOwnerTextBox().Value(), DirectCast(GetPeriodBox(), MaskedTextBox).Text)
    End Sub

    Private Sub RefreshDetails()
        Try
            If DirectCast(GetSecondTextBox(), TextBox).Text.Trim <> StringTable.EmptyValue() Then

                GetMyTextBox7().Text = DataHelpers.GetFieldValue(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1527() & OwnerId, True)
                If Not _isDirty Then
                    GetMyTextBox1().Text = DataHelpers.GetFieldValue(DataHelpers.ConnectionHolder.Connection, StringTable.GetString8614() & OwnerId, True)
                    If GetMyTextBox1().Text <> DataHelpers.SettingsStore(DataHelpers.SettingKey) Then
                        GetStatusComboBox().SelectedIndex = 2
                    Else
                        GetStatusComboBox().SelectedIndex = 1
                    End If

                    Try
                        DirectCast(GetOwnerTextBox(), TextBox).Text = DataHelpers.GetFieldValue(DataHelpers.ConnectionHolder.Connection, StringTable.GetString8622() & OwnerId, False)
                        DirectCast(GetDateField(), MaskedTextBox).Text = GetPeriodBox().AddDaysInDate(GetOwnerTextBox().Value(), DirectCast(GetPeriodBox(), MaskedTextBox).Text)
                    Catch

                    End Try
                    DirectCast(GetCustGroupTextBox(), TextBox).Text = DataHelpers.GetFieldValue(DataHelpers.ConnectionHolder.Connection, StringTable.GetString14477() & OwnerId, False)
                    ItemCount = DataHelpers.GetFieldValue(DataHelpers.ConnectionHolder.Connection, StringTable.GetString14479() & OwnerId, False)
                End If
            Else
                GetMyTextBox7().Text = StringTable.EmptyValue()
                DirectCast(GetCustGroupTextBox(), TextBox).Text = StringTable.EmptyValue()
                ItemCount = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, StringTable.LocalizedText7687())
        End Try

    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleFormKey(sender, e.KeyCode)
    End Sub

    Private Sub AddGridRow(Optional ByVal rowIndex As Integer = 0, Optional ByVal dt As OleDbDataReader = Nothing)
        Dim cmd As OleDbCommand = Nothing
        Dim Ma As Integer = ColumnCount
        Try
            If IsNothing(dt) Then
                GetGrid2().Rows.Add(1)
                rowIndex = GetGrid2().RowCount - 1
                GetGrid2()(StringTable.CachedText6110(), rowIndex).Value = Ma

                cmd = New OleDbCommand(_currentInvoiceNo & StringTable.GetString1079() & GetGrid2()(StringTable.CachedText6110(), rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                dt = cmd.ExecuteReader()
                dt.Read()
            End If
            If dt.HasRows Then
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6110()).Value = dt(StringTable.IdText())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6107()).Value = dt(StringTable.GetStringSlot2440())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6066()).Value = dt(StringTable.CachedText6064())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6072()).Value = dt(StringTable.CachedText6071())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6068()).Value = dt(StringTable.GetString3955())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6100()).Value = dt(StringTable.GetStringSlot2463())
                GetGrid2().Rows(rowIndex).Cells(StringTable.GetString803()).Value = dt(StringTable.GetString801())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6077()).Value = dt(StringTable.GetStringSlot2464())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6103()).Value = dt(StringTable.CachedText6101())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6074()).Value = dt(StringTable.GetStringSlot2458())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6078()).Value = dt(StringTable.GetStringSlot2460())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6076()).Value = dt(StringTable.GetStringSlot2460()) + dt(StringTable.GetStringSlot2464())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6083()).Value = dt(StringTable.GetStringSlot2478())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6091()).Value = dt(StringTable.CachedText6089())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6088()).Value = dt(StringTable.CachedText6086())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6094()).Value = dt(StringTable.CachedText6092())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6079()).Value = dt(StringTable.FieldText1())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6080()).Value = dt(StringTable.FieldText2())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6081()).Value = dt(StringTable.FieldText3())
                GetGrid2().Rows(rowIndex).Cells(StringTable.Text19428()).Value = dt(StringTable.Text19409())
                GetGrid2().Rows(rowIndex).Cells(StringTable.Text19429()).Value = dt(StringTable.Text19410())
                GetGrid2().Rows(rowIndex).Cells(StringTable.Text19430()).Value = dt(StringTable.Text19411())
                GetGrid2().Rows(rowIndex).Cells(StringTable.LocalizedText7680()).Value = dt(StringTable.GetStringSlot2502())
                GetGrid2().Rows(rowIndex).Cells(StringTable.CachedText6084()).Value = dt(StringTable.CachedString767())

                Try
                    GetGrid2().Rows(rowIndex).Cells(StringTable.Text19317()).Value = dt(StringTable.GetStringSlot2465())
                    GetGrid2().Rows(rowIndex).Cells(StringTable.Text19318()).Value = dt(StringTable.FieldText4())
                Catch
                End Try

                Try
                    GetGrid2().Rows(rowIndex).Cells(StringTable.Text19431()).Value = dt(StringTable.Text19311())
                    GetGrid2().Rows(rowIndex).Cells(StringTable.Text19314()).Value = dt(StringTable.Text19313())
                Catch
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, StringTable.LocalizedText7687())
        End Try

        If Not IsNothing(cmd) Then
            Dim cn As OleDbConnection = Nothing
            DataHelpers.CloseReader(cmd, dt, cn)
            UpdateButtonStates()
        End If

    End Sub

    Public Sub ReloadGrid()
        Try
            Dim cmd As OleDbCommand = Nothing
            Dim bs As New BindingSource
            Dim dt As OleDbDataReader

            Dim IdTB = 0

            cmd = New OleDbCommand(_currentInvoiceNo & StringTable.Text19432() & RowCount, DataHelpers.ConnectionHolder2.connectionString)

            dt = cmd.ExecuteReader

            GetGrid2().Rows.Clear()
            While (dt.Read())
                GetGrid2().Rows.Add(1)
                AddGridRow(IdTB, dt)

                IdTB = IdTB + 1
            End While

            dt.Close()
            cmd.Dispose()

            UpdateButtonStates()
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, StringTable.LocalizedText7687())
        End Try

    End Sub

    Private Sub UpdateButtonStates()
        If Not (GetGrid2().Rows.Count > 0) Then
            GetSaveButton().Enabled = False
        Else
            GetStatusComboBox().Enabled = False
            GetSaveButton().Enabled = True
        End If
        RecalculateRow()
    End Sub

    Private Sub OnRowRefreshClick(sender As Object, e As EventArgs)
        Recalculate()
    End Sub

    Private Sub OnReloadClick(sender As Object, e As EventArgs)
        Recalculate()
    End Sub

    Private Sub SaveEntries()
        DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19433() & RowCount, True, True, StringTable.EmptyValue())
        For i As Integer = 0 To GetGrid2().RowCount - 2
            ItemId = CInt(GetGrid2()(GetColumn24().Name, i).Value)
            If ItemId > 0 Then
                If Val(GetGrid2()(GetColumn21().Name, i).Value) > 0 Then
                    ColumnCount = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19434(), -1)
                    DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19435() & ColumnCount & StringTable.GetString1076() & RowCount & StringTable.SqlPart17(), True, True, StringTable.EmptyValue())
                    DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString,
                        StringTable.Text19436() & GetPeriodBox().SetDateInSaveFormat() & StringTable.Text19349() & DirectCast(GetSupplierTextBox(), TextBox).Text.Trim().Replace("'", "''") &
                        StringTable.Text19437() & OwnerId & StringTable.Text19438() & LinkedRecordId & StringTable.LocalizedText7716() & ItemId & StringTable.SqlPart1() &
                        GetGrid2()(GetCodeColumn().Name, i).Value & StringTable.GetString1094() &
                        StringTable.GetString8582() & DataHelpers.GetFieldValue(DataHelpers.ConnectionHolder.Connection, StringTable.SqlPart2() & ItemId, True) & StringTable.GetString1094() &
                        StringTable.LocalizedText7717() & DataHelpers.GetFieldValue(DataHelpers.ConnectionHolder.Connection, StringTable.LocalizedText7718() & ItemId, True) &
                        StringTable.LocalizedText7719() & GetGrid2()(GetColumn16().Name, i).Value & StringTable.GetString1076() &
                        StringTable.Text19439() & DirectCast(GetSecondTextBox(), TextBox).Text &
                        StringTable.SqlPart3() & GetGrid2()(GetCreatedColumn().Name, i).Value &
                        StringTable.SqlPart4() & GetGrid2()(GetColumn02().Name, i).Value &
                        StringTable.SqlPart5() & GetGrid2()(GetColumn21().Name, i).Value & StringTable.GetString1076() &
                        StringTable.SqlPart6() & GetGrid2()(GetColumn04().Name, i).Value &
                        StringTable.SqlPart7() & GetGrid2()(GetColumn05().Name, i).Value &
                        StringTable.SqlPart8() & GetGrid2()(GetColumn22().Name, i).Value & StringTable.Text19440() &
                        StringTable.SqlPart9() & GetGrid2()(GetColumn19().Name, i).Value &
                        StringTable.SqlPart10() & GetGrid2()(GetColumn18().Name, i).Value &
                        StringTable.SqlPart11() & GetGrid2()(GetColumn20().Name, i).Value & StringTable.GetString1076() &
                        StringTable.SqlPart12() & GetGrid2()(GetColumn10().Name, i).Value &
                        StringTable.SqlPart13() & GetGrid2()(GetColumn10().Name, i).Value &
                        StringTable.SqlPart14() & GetGrid2()(GetColumn11().Name, i).Value & StringTable.GetString1076() &
                        StringTable.Text19441() & GetGrid2()(GetColumn13().Name, i).Value &
                        StringTable.Text19442() & GetGrid2()(GetColumn13().Name, i).Value &
                        StringTable.Text19443() & GetGrid2()(GetColumn14().Name, i).Value & StringTable.GetString1076() &
                        StringTable.Text19444() & Val(GetGrid2()(GetColumn07().Name, i).Value) &
                        StringTable.Text19445() & GetGrid2()(GetColumn08().Name, i).Value & StringTable.GetString1076() &
                        StringTable.Text19446() & GetGrid2()(GetColumn02().Name, i).Value &
                        StringTable.SqlPart15() & GetGrid2()(GetColumn06().Name, i).Value &
                        StringTable.SqlPart16() & GetGrid2()(GetColumn15().Name, i).Value & StringTable.GetString1076() &
                        StringTable.Text19447() & GetGrid2()(GetColumn23().Name, i).Value &
                        StringTable.GetString1059() & StringTable.GetString1100() & ColumnCount, True, True, StringTable.EmptyValue())
                    Try
                        DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19448() & Val(GetGrid2()(GetTypeColumn().Name, i).Value) & StringTable.Text19449() & Val(GetGrid2()(GetStatusColumn().Name, i).Value) & StringTable.GetString1100() & ColumnCount, False, True, StringTable.EmptyValue())
                    Catch
                    End Try
                End If
            End If
        Next
    End Sub

    Private Sub ResetFormState()
        RowCount = 0
        ColumnCount = 0
        LinkedRecordId = 0
        OwnerId = 0
        GetEditPanel().Enabled = True
        DirectCast(GetSearchBox(), Control).Enabled = True
        GetEditPanel().Visible = False
        _isDirty = False
        GetDetailGrid().Focus()
    End Sub

    Private Sub LoadGridRow(Optional ByVal rowIndex As Integer = 0, Optional ByVal dt As OleDbDataReader = Nothing)
        Dim cmd As OleDbCommand = Nothing
        Dim Ma As Integer = RowCount
        Try
            If IsNothing(dt) Then
                If Not _isDirty Then
                    GetDetailGrid().Rows.Add(1)
                    rowIndex = GetDetailGrid().RowCount - 1
                    GetDetailGrid()(GetColumn51().Name, rowIndex).Value = Ma
                Else
                    rowIndex = GetDetailGrid().CurrentCell.RowIndex
                End If
                If _baseQuery.ToUpper().IndexOf(StringTable.KeywordText()) > 0 Then
                    cmd = New OleDbCommand(_baseQuery & StringTable.GetString1079() & GetDetailGrid()(GetColumn51().Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                Else
                    cmd = New OleDbCommand(_baseQuery & StringTable.LazyString2126() & GetDetailGrid()(GetColumn51().Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                End If
                dt = cmd.ExecuteReader()
                dt.Read()
            End If
            If dt.HasRows Then
                GetDetailGrid().Rows(rowIndex).Cells(GetCheckBoxColumn29().Name).Value = dt(StringTable.LazyString2231())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn51().Name).Value = dt(StringTable.IdText())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn45().Name).Value = dt(StringTable.LazyString2286())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn46().Name).Value = dt(StringTable.GetString14478())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn31().Name).Value = dt(StringTable.Text19281())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn32().Name).Value = dt(StringTable.FieldText5())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn33().Name).Value = dt(StringTable.GetString3827())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn34().Name).Value = GetPeriodBox().SetDateInShowFormat(CStr(dt(StringTable.GetString3827())), True)
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn35().Name).Value = dt(StringTable.GetText3673())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn36().Name).Value = dt(StringTable.Text19285())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn37().Name).Value = dt(StringTable.StringAt6442())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn38().Name).Value = dt(StringTable.Text19450()).ToString().Trim()
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn30().Name).Value = IIf(dt(StringTable.CachedText1315()) = 2, StringTable.GetString3807(), StringTable.CachedText1437())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn44().Name).Value = dt(StringTable.StringAt6487())
                If CDbl(dt(StringTable.LocalizedText7601()).ToString()) = 0 Then
                    GetDetailGrid().Rows(rowIndex).Cells(GetColumn41().Name).Value = dt(StringTable.GetStringSlot2501()) - dt(StringTable.LocalizedText7656())
                    GetDetailGrid().Rows(rowIndex).Cells(GetColumn42().Name).Value = dt(StringTable.AmountText1()) + dt(StringTable.AmountText2()) + dt(StringTable.AmountText3()) + dt(StringTable.DecodedText3294())
                Else
                    GetDetailGrid().Rows(rowIndex).Cells(GetColumn41().Name).Value = dt(StringTable.Text19407())
                    GetDetailGrid().Rows(rowIndex).Cells(GetColumn42().Name).Value = dt(StringTable.CachedText1390())
                End If
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn43().Name).Value = dt(StringTable.Text19408())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn39().Name).Value = dt(StringTable.CachedString732())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn40().Name).Value = dt(StringTable.CachedString767())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn49().Name).Value = dt(StringTable.Text19420())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn47().Name).Value = dt(StringTable.Text19422())
                GetDetailGrid().Rows(rowIndex).Cells(GetColumn50().Name).Value = dt(StringTable.Text19417())
                Try
                    GetDetailGrid().Rows(rowIndex).Cells(GetColumn48().Name).Value = dt(StringTable.Text19427()).ToString()
                Catch
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, StringTable.LocalizedText7687())
        End Try

        If Not IsNothing(cmd) Then
            Dim cn As OleDbConnection = Nothing
            DataHelpers.CloseReader(cmd, dt, cn)
            RefreshButtonStates()
        End If

    End Sub
End Class
End Namespace
