Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports myGTOOL.MDBTool
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class RecordEntryForm
    Inherits Form

    Private Sub RunBatchUpdate(sender As Object, e As EventArgs)

        Dim selectedCount As Integer = 0
        Dim itemId As Integer = 0
        Dim lastError As String = Nothing

        Try
            For rowIndex As Integer = 0 To MainGrid.RowCount - 1
                Try
                    If MainGrid.Item(StringTable.GetText3662, rowIndex).Value = True Then selectedCount += 1
                Catch
                End Try
            Next
            If selectedCount > 0 And (BarcodeCheckBox.Checked Or ValueCheckBox.Checked) Then
                Try
                    ProgressPanel.Visible = True
                    BatchProgressBar.Maximum = selectedCount
                    BatchProgressBar.Value = 0
                    BatchProgressBar.Step = 1
                    BatchProgressBar.Visible = True
                    BatchProgressBar.BringToFront()
                Catch
                End Try
                Dim optionName As String = StringTable.DefaultText
                If BarcodeCheckBox.Checked And Not ValueCheckBox.Checked Then
                    optionName = StringTable.BarcodeOptionName
                ElseIf ValueCheckBox.Checked And Not BarcodeCheckBox.Checked Then
                    optionName = StringTable.ValueOptionName
                Else
                    optionName = StringTable.BothOptionsName
                End If
                If MsgBox(StringTable.ConfirmUpdateStart & selectedCount & StringTable.ConfirmUpdateMiddle & optionName & StringTable.ConfirmUpdateEnd, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If MsgBox(StringTable.ConfirmFinalStart & optionName & StringTable.ConfirmFinalEnd, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.Yes Then

                        selectedCount = 0
                        For rowIndex As Integer = 0 To MainGrid.RowCount - 1
                            Try
                                If MainGrid.Item(StringTable.GetText3662, rowIndex).Value = True Then
                                    Try
                                        BatchProgressBar.PerformStep()
                                        BatchProgressBar.Update()
                                    Catch
                                    End Try


                                    itemId = MainGrid.Item(StringTable.GetText3667, rowIndex).Value
                                    Try
                                        If ValueCheckBox.Checked Then
                                            DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.SetValueSql & ValueTextBox.Text.Trim.Replace("'", "''") & StringTable.GetText3757 & itemId, True)
                                            selectedCount += 1
                                        End If
                                        If BarcodeCheckBox.Checked Then

                                            DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.SetBarcodeTypeSql & BarcodeTypeComboBox.SelectedIndex & StringTable.GetText3757 & itemId, True)
                                            DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.SetBatchOptionSql & BatchNumberComboBox.Text.Trim.Replace("'", "''") & StringTable.GetText3757 & itemId, True)

                                            Dim value1 As Double
                                            Dim value2 As Double
                                            Dim value3 As Double
                                            Dim value4 As Double
                                            Dim command As OleDbCommand
                                            Dim reader As OleDbDataReader
                                            Dim sql As String = StringTable.DefaultText
                                            Try
                                                Dim readCount As Integer = 0
                                                command = New OleDbCommand(StringTable.GetCachedString2947 & BatchCode & StringTable.WhereItemIdSql & itemId, DataHelpers.ConnectionHolder2.connectionString)
                                                reader = command.ExecuteReader
                                                Do While reader.Read
                                                    readCount += 1
                                                    Try
                                                        If Val(GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.CountItemsSql & BatchCode & StringTable.WhereItemIdSql & itemId, False)) > 0 Then
                                                            Try
                                                                sql = StringTable.CachedText1268 & BatchCode & StringTable.GetText3713
                                                                If BarcodeTypeComboBox.SelectedIndex = 0 Then
                                                                    sql += StringTable.SetBarcodeSql
                                                                    sql += StringTable.PartBarcodePrefix & reader(StringTable.GetText3667) & StringTable.WhereIdSql & itemId

                                                                ElseIf BarcodeTypeComboBox.SelectedIndex = 2 Then
                                                                    sql += StringTable.SetBarcodeSql
                                                                    sql += StringTable.CustomBarcodePrefix & BatchNumberComboBox.Text.Trim.Replace("'", "''") & StringTable.GetText3712 & reader(StringTable.GetText3667) & StringTable.WhereIdSql & itemId
                                                                ElseIf BarcodeTypeComboBox.SelectedIndex = 1 Then

                                                                    If BatchNumberComboBox.SelectedIndex = 0 Then
                                                                        sql += StringTable.ArticleBatchSql & itemId
                                                                    ElseIf BatchNumberComboBox.SelectedIndex = 4 Then
                                                                        sql += StringTable.SetBarcodeSql
                                                                        sql += StringTable.CustomBarcodePrefix & BatchNumberComboBox.Text.Trim.Replace("'", "''") & StringTable.GetText3712 & reader(StringTable.GetText3667) & StringTable.WhereIdSql & itemId
                                                                    Else
                                                                        sql += StringTable.GetText3775 & reader(StringTable.GetString3836).ToString & StringTable.GetText3776 & reader(StringTable.GetString3837).ToString & StringTable.ThirdValueSql & reader(StringTable.CachedText1283).ToString & StringTable.GetText3778 & reader(StringTable.GetString3838).ToString & StringTable.GetString1076

                                                                        sql += StringTable.CustomBarcodePrefix & BatchNumberComboBox.Text.Trim.Replace("'", "''") & StringTable.GetText3712 & reader(StringTable.GetText3667) & StringTable.WhereIdSql & itemId
                                                                    End If

                                                                End If
                                                                DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)
                                                            Catch ex As Exception
                                                                lastError = ex.Message
                                                            End Try
                                                        End If
                                                    Catch ex As Exception
                                                        lastError = ex.Message
                                                    End Try
                                                Loop
                                                If readCount > 0 Then
                                                    Try
                                                        value1 = GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3966 & BatchCode & StringTable.GetString3864 & itemId, True)
                                                        value2 = GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3967 & BatchCode & StringTable.GetString3864 & itemId, True)
                                                        value3 = GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3968 & BatchCode & StringTable.GetString3864 & itemId, True)
                                                        value4 = GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3969 & BatchCode & StringTable.GetString3864 & itemId, True)
                                                        sql = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                                                        sql += StringTable.GetText3775 & value1 & StringTable.GetText3776 & value2 & StringTable.ThirdValueSql & value3 & StringTable.GetText3778 & value4
                                                        sql += StringTable.GetText3677 & itemId
                                                        DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)
                                                    Catch ex As Exception
                                                        lastError = ex.Message
                                                    End Try
                                                    selectedCount += 1
                                                End If
                                                DataHelpers.ExecuteNonQuery(command, reader, Nothing)
                                            Catch ex As Exception
                                                lastError = ex.Message
                                            End Try
                                        End If
                                    Catch ex As Exception
                                        lastError = ex.Message
                                    End Try
                                End If

                            Catch
                            End Try
                        Next
                        If selectedCount > 0 Then
                            RefreshGridData()
                            If lastError Is Nothing Then MsgBox(StringTable.BatchUpdateDone, MsgBoxStyle.Information)
                        End If
                        If lastError IsNot Nothing Then MsgBox(lastError, MsgBoxStyle.Critical)
                    End If
                End If
            End If
        Catch
        End Try
        Try
            BatchProgressBar.SendToBack()
            BatchProgressBar.Visible = False
            ProgressPanel.Visible = False
        Catch
        End Try

    End Sub
    Private Sub OnFilterChanged2(sender As Object, e As EventArgs)
        Try
            If SalesmanComboBox.SelectedIndex > 0 Then
                Salesman = StringTable.SalesmanFilterStart & SalesmanComboBox.Text.Replace("'", "''") & StringTable.GetString1059
            Else
                Salesman = StringTable.DefaultText
            End If
            RefreshGridData()
        Catch
        End Try
    End Sub

    Private Sub UpdateOptionVisibility(sender As Object, e As EventArgs)
        If OverlayPanel.Visible Then
            If BarcodeCheckBox.Checked Then
                BarcodeTypeLabel.Visible = True
                BarcodeTypeComboBox.Visible = True
            Else
                BarcodeTypeLabel.Visible = False
                BarcodeTypeComboBox.Visible = False
                BatchNumberLabel.Visible = False
                BatchNumberComboBox.Visible = False
                BarcodeTypeComboBox.SelectedIndex = 0
                BatchNumberComboBox.SelectedIndex = 0
            End If
            If ValueCheckBox.Checked Then
                ValueLabel.Visible = True
                ValueTextBox.Visible = True
            Else
                ValueLabel.Visible = False
                ValueTextBox.Visible = False
            End If
        End If
    End Sub

    Private Sub OnModeIndexChanged(sender As Object, e As EventArgs)
        If OverlayPanel.Visible And MainPanel.Visible Then
            Select Case BarcodeTypeComboBox.SelectedIndex
                Case 0
                    BatchNumberLabel.Visible = False
                    BatchNumberComboBox.Visible = False
                    BatchNumberComboBox.SelectedIndex = 0
                Case 1

                    BatchNumberLabel.Visible = True
                    BatchNumberComboBox.Visible = True
                    BatchNumberComboBox.SelectedIndex = 1
                Case 2
                    BatchNumberLabel.Visible = False
                    BatchNumberComboBox.Visible = False
                    BatchNumberComboBox.SelectedIndex = 4
            End Select
        End If
    End Sub

    Private Sub HideOverlayPanel(sender As Object, e As EventArgs)
        OverlayPanel.Visible = False
    End Sub

    Private Sub ShowOverlayPanel(sender As Object, e As EventArgs)
        OverlayPanel.Visible = True
        OverlayPanel.BringToFront()
    End Sub

    Private Sub ToggleAllRows(sender As Object, e As EventArgs)
        If SelectAllCheckBox.Checked Then
            Try

                For rowIndex As Integer = 0 To MainGrid.Rows.Count - 1
                    MainGrid.Item(StringTable.GetText3662, rowIndex).Value = True
                Next
            Catch
            End Try
        Else
            For rowIndex As Integer = 0 To MainGrid.Rows.Count - 1
                MainGrid.Item(StringTable.GetText3662, rowIndex).Value = False
            Next
        End If
    End Sub

    Private Sub ShowSidePanel(sender As Object, e As EventArgs)
        If Not SidePanel.Visible Then
            SidePanel.Visible = True

        End If
    End Sub

    Private Sub HideSidePanel(sender As Object, e As EventArgs)
        If SidePanel.Visible Then
            SidePanel.Visible = False
        End If
    End Sub

    Private Sub SaveCurrentRow(sender As Object, e As EventArgs)

        Dim statusText As String = StringTable.DefaultText
        If Not AllowDelete Then
            Try
                If Not Val(MainGrid.CurrentRow.Cells(StringTable.GetText3663).Value.ToString) = 0 Then
                    MsgBox(StringTable.EditLockedMessage(), MsgBoxStyle.Information)

                    Exit Sub
                End If
            Catch
            End Try
        End If
        If CallByName(sender, StringTable.NameProperty, CallType.Get) = DateButton.Name Then
            statusText = StringTable.GetString1018
        Else
            statusText = StringTable.GetString1102
        End If
        Try
            Dim selectedRows As New ArrayList


            Dim hasSelection As Boolean = False
            For rowIndex As Integer = 0 To MainGrid.Rows.Count - 1
                If MainGrid.Item(StringTable.GetText3662, rowIndex).Value = True Then
                    If Not AllowDelete AndAlso Val(Convert.ToString(MainGrid.Item(StringTable.GetText3663, rowIndex).Value)) <> 0 Then
                        MsgBox(StringTable.EditLockedMessage(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    Try
                        selectedRows.Add(New Object(2) {MainGrid.Item(StringTable.GetText3667, rowIndex).Value, rowIndex, Nothing})
                        hasSelection = True
                    Catch
                    End Try
                End If
            Next


            Dim rowColor As Color = (MainGrid.CurrentRow.DefaultCellStyle.BackColor)


            If Not hasSelection Then

                _recordId = MainGrid.CurrentRow.Cells(StringTable.GetText3667).Value

                Dim sql As String = StringTable.DefaultText
                Dim dateValue As Integer = 0
                Dim dateText As String = StringTable.DefaultText
                If statusText.ToUpper = StringTable.GetString1018.ToUpper Then
                    If Not DateHelper.IsBlankDateValue(DateMaskedTextBox.Text) Then
                        Try
                            sql = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                            sql += StringTable.SetStatusSql & statusText & StringTable.SetDateValueSql & IIf(Val(DateMaskedTextBox.Text) = 0, 0, DateHelper.ToCompactDate(DateMaskedTextBox.Text)) & StringTable.GetString1076
                            sql += StringTable.GetString3789 & IIf(Val(DateMaskedTextBox.Text) = 0, StringTable.DefaultText, DateMaskedTextBox.Text) & StringTable.GetString1059

                            sql += StringTable.GetText3753 & _recordId
                            If Not DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True) Then Exit Sub
                            dateValue = DateHelper.ToCompactDate(DateMaskedTextBox.Text)
                            dateText = DateMaskedTextBox.Text
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    Else
                        Try
                            sql = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                            sql += StringTable.SetStatusSql & statusText & StringTable.ClearDateSql

                            sql += StringTable.GetText3753 & _recordId
                            If Not DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True) Then Exit Sub
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End If
                Else
                    Try
                        sql = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                        sql += StringTable.SetStatusSql & statusText & StringTable.ClearDateSql

                        sql += StringTable.GetText3753 & _recordId
                        If Not DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True) Then Exit Sub
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                        Exit Sub
                    End Try
                End If

                MainGrid.CurrentRow.Cells(StringTable.DecodedText3245).Value = statusText
                MainGrid.CurrentRow.Cells(StringTable.GetString3860).Value = dateValue
                MainGrid.CurrentRow.Cells(StringTable.DateColumn).Value = dateText

                MainGrid.CurrentRow.Cells(StringTable.DecodedText3245).Style.BackColor = rowColor
                MainGrid.CurrentRow.Cells(StringTable.GetText3662).Value = False

            Else
                Dim sql As String = StringTable.DefaultText
                Dim dateValue As Integer = 0
                Dim dateText As String = StringTable.DefaultText
                For i As Integer = 0 To selectedRows.Count - 1
                    Try
                        _recordId = selectedRows(i)(0)
                        If statusText.ToUpper = StringTable.GetString1018.ToUpper Then
                            If Not DateHelper.IsBlankDateValue(DateMaskedTextBox.Text) Then
                                Try
                                    sql = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                                    sql += StringTable.SetStatusSql & statusText & StringTable.SetDateValueSql & IIf(Val(DateMaskedTextBox.Text) = 0, 0, DateHelper.ToCompactDate(DateMaskedTextBox.Text)) & StringTable.GetString1076
                                    sql += StringTable.GetString3789 & IIf(Val(DateMaskedTextBox.Text) = 0, StringTable.DefaultText, DateMaskedTextBox.Text) & StringTable.GetString1059

                                    sql += StringTable.GetText3753 & _recordId
                                    If Not DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True) Then Continue For
                                    dateValue = DateHelper.ToCompactDate(DateMaskedTextBox.Text)
                                    dateText = DateMaskedTextBox.Text
                                Catch
                                End Try
                            Else
                                Try
                                    sql = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                                    sql += StringTable.SetStatusSql & statusText & StringTable.ClearDateSql

                                    sql += StringTable.GetText3753 & _recordId
                                    If Not DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True) Then Continue For
                                Catch
                                End Try
                            End If
                        Else
                            Try
                                sql = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                                sql += StringTable.SetStatusSql & statusText & StringTable.ClearDateSql

                                sql += StringTable.GetText3753 & _recordId
                                If Not DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True) Then Continue For
                            Catch
                            End Try
                        End If
                        MainGrid.Rows(selectedRows(i)(1)).Cells(StringTable.DecodedText3245).Value = statusText
                        MainGrid.Rows(selectedRows(i)(1)).Cells(StringTable.GetString3860).Value = dateValue
                        MainGrid.Rows(selectedRows(i)(1)).Cells(StringTable.DateColumn).Value = dateText

                        MainGrid.Rows(selectedRows(i)(1)).Cells(StringTable.DecodedText3245).Style.BackColor = rowColor
                        MainGrid.Rows(selectedRows(i)(1)).Cells(StringTable.GetText3662).Value = False
                        hasSelection = False
                    Catch
                    End Try

                Next

            End If

            If SelectionCheckBox.Checked Then
                SelectionCheckBox.Checked = False
            End If
        Catch
        End Try
    End Sub

    Private Sub HideDetailPanel(sender As Object, e As EventArgs)

        DetailPanel.Visible = False

    End Sub

    Private Sub UpdateSelectionState(sender As Object, e As EventArgs)
        If ModeTextBox.Text = StringTable.LockedModeText Then

            If _accessLevel = 1 And TypeComboBox.SelectedIndex = 1 Then
                If StatusComboBox.SelectedIndex = 2 Or StatusComboBox.SelectedIndex = 3 Or StatusComboBox.SelectedIndex = 4 Then
                    ModeComboBox.SelectedIndex = 1
                    ModeComboBox.Enabled = False

                Else
                    ModeComboBox.Enabled = True
                End If

            Else
                ModeComboBox.Enabled = True
            End If
        Else
            ModeComboBox.Enabled = True
        End If
    End Sub

    Private Sub OnDetailSelectionChanged(sender As Object, e As EventArgs)
        Try

            If Not MainPanel.Visible Then
                DetailComboBox.Text = StringTable.DefaultDetailText
                Exit Sub

            End If
            If _accessLevel = 1 And RecordCount2 = 1 Then
                If DetailComboBox.SelectedIndex > 0 Then
                    If DetailComboBox.SelectedIndex = 2 Then
                        _gsCodeCache = StringTable.GsFilterSecond
                    Else
                        _gsCodeCache = StringTable.GsFilterOther
                    End If
                Else

                    _gsCodeCache = StringTable.DefaultText


                End If
                RefreshGridData()
            End If
        Catch
        End Try
    End Sub

    Private Sub OnPlaceholderClick(sender As Object, e As EventArgs)

    End Sub


    Private Sub OnCloseRequested(sender As Object, e As EventArgs)
        ShowSummary()
    End Sub
End Class
End Namespace
