' Filters database rows into the dgvData grid and keeps the totals labels and button states in
' step with it. It also recomputes the derived amount columns of the current GetGrid2 row after an
' edit, and routes the Back action and the help dialogs. RunSearch reads every row the query
' returns and applies the combo-box and help-text-box filters in code. It loads each row that
' passes through LoadGridRow, then calls UpdateTotals and RefreshButtonStates before sorting.
' ValidateCell checks the edited cell, always calls RecalculateRow (which chains each computed
' column into the next and ends with Recalculate), then reports an error or advances past
' read-only cells.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm4
    Inherits Form

    ''' <summary>
    ''' Filtering happens in code after the query returns, so every row is read; a row is kept only
    ''' if it passes each filter whose control is set, meaning a combo index above 0 or help-box
    ''' text that is not blank.
    ''' </summary>
    Public Sub RunSearch()
        Dim myCbrCmd0 As OleDbCommand = Nothing
        Dim myCbrRead0 As OleDbDataReader = Nothing
        Try
            ' A blank baseCommandText falls back to the form's own _baseQuery.
            If DataHelpers.baseCommandText = StringTable.BlankText() Then
                myCbrCmd0 = New OleDbCommand(_baseQuery, DataHelpers.ConnectionHolder2.connectionString)
            Else
                myCbrCmd0 = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.ConnectionHolder2.connectionString)
            End If

            myCbrRead0 = myCbrCmd0.ExecuteReader

            Dim i As Integer = 0
            Dim ok As Boolean = False

            Dim itemVal As Integer = 0

            ' The grid is cleared before reading so that the counter i always equals the index of
            ' the row just added by Rows.Add(1), which LoadGridRow then fills.
            dgvData.Rows.Clear()

            While myCbrRead0.Read

                ok = True

                ' Selected index n is compared with n + 3 when n - 1 is at most 8, and with n - 9
                ' otherwise, so index 1 matches 4, index 9 matches 12, index 10 matches 1 and
                ' index 12 matches 3; index 0 means no filter.
                If (GetComboBox2.SelectedIndex > 0) Then
                    itemVal = ToolModule.GetMon(myCbrRead0(StringTable.Text19451()), True)
                    ok = IIf(itemVal = GetComboBox2.SelectedIndex + IIf((GetComboBox2.SelectedIndex - 1) > 8, -9, 3), True, False)
                End If

                If (ok) And (GetComboBox1.SelectedIndex > 0) Then
                    ' The field is compared with the selected index itself, not with the item
                    ' text.
                    ok = IIf(myCbrRead0.Item(StringTable.CachedText6030()) = GetComboBox1.SelectedIndex, True, False)
                End If

                If (ok) And (cboTinhTrang.SelectedIndex > 0) Then
                    ok = IIf(myCbrRead0.Item(StringTable.CachedString5494()) = cboTinhTrang.Text, True, False)
                End If

                ' Help boxes match on the last entry of their HelpValues array, not on the text
                ' shown in the box.
                If (ok) And (GetNoteHelpTextBox.Text.Trim <> StringTable.BlankText()) Then
                    ok = IIf(myCbrRead0.Item(StringTable.LazyString2286()) = GetNoteHelpTextBox.HelpValues(GetNoteHelpTextBox.HelpValues.Length - 1), True, False)
                End If

                If (ok) And (GetHelpTextBox.Text.Trim <> StringTable.BlankText()) Then
                    ok = IIf(myCbrRead0.Item(StringTable.GetString14478()) = GetHelpTextBox.HelpValues(GetHelpTextBox.HelpValues.Length - 1), True, False)
                End If

                If (ok) And (GetRemarkHelpBox.Text.Trim <> StringTable.BlankText()) Then
                    ok = IIf(myCbrRead0.Item(StringTable.Text19419()) = GetRemarkHelpBox.HelpValues(GetRemarkHelpBox.HelpValues.Length - 1), True, False)
                End If

                If ok = True Then
                    dgvData.Rows.Add(1)
                    ' điền thông tin vào datagrid
                    LoadGridRow(i, myCbrRead0)
                    i = i + 1
                End If
            End While
            ' Closed here so the reader is released before totals and sorting; the Finally block
            ' closes it again only if an exception left it open.
            myCbrRead0.Close()
            myCbrCmd0.Dispose()

            '------Tính tổng lại những ô dưới chân của datagridview
            UpdateTotals()
            '--------Reset lại số hàng hoá
            RefreshButtonStates()

            ' Sorting comes last because LoadGridRow fills rows by their insertion index.
            dgvData.Sort(GetColumn33, System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            ' Any exception from the query, a field read or the filters is shown as a message, and
            ' the grid keeps the rows added before it.
            MsgBox(Err.Description, vbCritical)
        Finally
            If myCbrRead0 IsNot Nothing AndAlso Not myCbrRead0.IsClosed Then myCbrRead0.Close()
            If myCbrCmd0 IsNot Nothing Then myCbrCmd0.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Sums four columns over every grid row into four labels; an empty grid shows 0 on each label,
    ''' while a cell that cannot be added raises, is reported, and leaves the labels unchanged.
    ''' </summary>
    Private Sub UpdateTotals()
        Try
            Dim capQuyLuongMaTrong As Double
            Dim capQuyTienMaTrong As Double
            Dim capQuyLuongPhanTrong As Double
            Dim capQuyTienPhanTrong As Double

            Dim i As Integer = 0
            For i = 0 To dgvData.RowCount - 1
                capQuyLuongMaTrong = capQuyLuongMaTrong + dgvData(StringTable.StringAt6448(), i).Value
                capQuyTienMaTrong = capQuyTienMaTrong + dgvData(StringTable.Text19289(), i).Value
                capQuyLuongPhanTrong = capQuyLuongPhanTrong + dgvData(StringTable.Text19287(), i).Value
                capQuyTienPhanTrong = capQuyTienPhanTrong + dgvData(StringTable.CachedString733(), i).Value
            Next

            GetLabel4.Text = capQuyLuongMaTrong
            GetLabel3.Text = capQuyTienMaTrong

            GetLabel5.Text = capQuyLuongPhanTrong
            GetCategoryLabel.Text = capQuyTienPhanTrong

        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the row count and enables the action buttons only when rows exist; with rows, it
    ''' reselects the cell at CurrentRowIndex and CurrentColumnIndex when that row still exists and
    ''' the column is visible.
    ''' </summary>
    Private Sub RefreshButtonStates()
        lblRowNumObject.Text = dgvData.RowCount
        If Not dgvData.Rows.Count > 0 Then

            GetButton2.Enabled = False
            GetButton3.Enabled = False
            btnRestore.Enabled = False
            GetClearButton.Enabled = False
        Else
            GetButton1.Enabled = True
            GetButton2.Enabled = True
            GetButton3.Enabled = True
            btnRestore.Enabled = True
            GetClearButton.Enabled = True

            If CurrentRowIndex < dgvData.RowCount And dgvData.Columns(CurrentColumnIndex).Visible Then
                dgvData(CurrentColumnIndex, CurrentRowIndex).Selected = True
            End If

        End If
    End Sub

    Private Sub HandleGridKeyDown(sender As Object, e As KeyEventArgs)
        If dgvData.Rows.Count > 0 Then
            ' Enter opens the record for editing only while GetButton2 is enabled, and marks the
            ' key handled so the grid does not also move down a row.
            If e.KeyCode = Keys.Enter Then
                If (GetButton2.Enabled = True) Then
                    e.Handled = True
                    EditRecord(sender, e)
                End If

            ElseIf e.KeyCode = Keys.Tab Then
                ' Tab toggles the checkbox column on the current row instead of moving focus.
                dgvData.CurrentRow.Cells(GetCheckBoxColumn29.Name).Value = Not dgvData.CurrentRow.Cells(GetCheckBoxColumn29.Name).Value
                e.Handled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Back closes one layer at a time, checking the items panel, GetPanel1, GetPanel2, the footer
    ''' panel and then the input panel in that order; only when none is visible does it close the
    ''' form.
    ''' </summary>
    Private Sub HandleBackClick(sender As Object, e As EventArgs)
        If GetItemsPanel.Visible Then
            GetItemsPanel.Visible = False
            HideEditPanel(sender, e)
        Else
            If GetPanel1.Visible Then
                GetPanel1.Visible = False
                HidePanelAndFocusGrid(sender, e)
            Else

                If GetPanel2.Visible Then
                    OnNewRowClick(sender, e)
                Else

                    If GetFooterPanel.Visible Then
                        OnDetailCancelClick(sender, e)
                    Else

                        If pnInput.Visible Then

                            GetItemsPanel.Visible = False

                            Dim y As Boolean = True
                            ' On the input panel the user is asked whether to save; Yes saves
                            ' through OnSaveClicked, and No discards through ResetFormState.
                            y = IIf(MsgBox(StringTable.LocalizedText7672(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)

                            If y = True Then
                                OnSaveClicked(sender, e)
                            Else
                                ResetFormState()
                            End If

                        Else
                            Me.Close()
                        End If

                    End If
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Each computed column feeds the next, so the order matters. Example: type 100 and status 10
    ''' give created 90; GetColumn02 of 2 gives GetColumn21 180; GetColumn04 of 5 gives GetColumn05
    ''' 9 and GetColumn22 171; GetMyTextBox7 of 10 gives GetColumn07 17.1 and GetColumn08 153.9.
    ''' With GetColumn19 at 20 and GetColumn18 at 0 in the default branch, GetColumn09 is 30.78,
    ''' GetColumn12 is 3.42 and GetColumn15 is 181.26. Any later exception silently skips the rest,
    ''' including Recalculate.
    ''' </summary>
    Private Sub RecalculateRow()
        Try
            With GetGrid2.CurrentRow.Cells

                Try
                    ' If this fails, for example when a cell is empty, the created column keeps
                    ' its previous value and the chain continues from it.
                    .Item(GetCreatedColumn.Name).Value = .Item(GetTypeColumn.Name).Value - Math.Round((.Item(GetTypeColumn.Name).Value * .Item(GetStatusColumn.Name).Value) / 100, 2)
                Catch
                End Try

                .Item(GetColumn21.Name).Value = Math.Round(.Item(GetCreatedColumn.Name).Value * .Item(GetColumn02.Name).Value, 2)

                .Item(GetColumn05.Name).Value = Math.Round((.Item(GetColumn21.Name).Value * .Item(GetColumn04.Name).Value) / 100, 2)

                .Item(GetColumn22.Name).Value = Math.Round(.Item(GetColumn21.Name).Value - .Item(GetColumn05.Name).Value, 2)


                .Item(GetColumn03.Name).Value = .Item(GetColumn21.Name).Value
                .Item(GetColumn06.Name).Value = .Item(GetColumn22.Name).Value

                ' A positive GetMyTextBox7 percentage overwrites GetColumn07; otherwise a value
                ' already typed there is kept, and only an empty cell is set to 0.
                If GetMyTextBox7.Value() > 0 Then
                    .Item(GetColumn07.Name).Value = Math.Round((.Item(GetColumn06.Name).Value * GetMyTextBox7.Value()) / 100, 2)
                ElseIf Len(.Item(GetColumn07.Name).Value) = 0 Then
                    .Item(GetColumn07.Name).Value = 0
                End If

                ' Val reads a non-numeric GetColumn07 as its leading numeric part, or as 0.
                .Item(GetColumn08.Name).Value = Math.Round((.Item(GetColumn06.Name).Value - Val(.Item(GetColumn07.Name).Value)), 2)


                ' All six split columns are zeroed first so that the branch not taken adds nothing
                ' to the total below.
                .Item(GetColumn09.Name).Value = 0
                .Item(GetColumn10.Name).Value = 0

                .Item(GetColumn11.Name).Value = 0
                .Item(GetColumn12.Name).Value = 0
                .Item(GetColumn13.Name).Value = 0
                .Item(GetColumn14.Name).Value = 0

                Dim clcTyleTmp As Double = .Item(GetColumn08.Name).Value

                ' Index 2 applies the GetColumn20 rate into GetColumn11 and GetColumn14; any other
                ' index splits by the GetColumn19 and GetColumn18 rates instead.
                If cbbCapQuyHoTro.SelectedIndex = 2 Then
                    .Item(GetColumn11.Name).Value = Math.Round((clcTyleTmp * .Item(GetColumn20.Name).Value) / 100, 2)
                    .Item(GetColumn14.Name).Value = Math.Round((.Item(GetColumn07.Name).Value * .Item(GetColumn20.Name).Value) / 100, 2)
                Else
                    .Item(GetColumn09.Name).Value = Math.Round((clcTyleTmp * .Item(GetColumn19.Name).Value) / 100, 2)

                    .Item(GetColumn10.Name).Value = Math.Round((clcTyleTmp * .Item(GetColumn18.Name).Value) / 100, 2)

                    .Item(GetColumn12.Name).Value = Math.Round((.Item(GetColumn07.Name).Value * .Item(GetColumn19.Name).Value) / 100, 2)

                    .Item(GetColumn13.Name).Value = Math.Round((.Item(GetColumn07.Name).Value * .Item(GetColumn18.Name).Value) / 100, 2)
                End If

                ' GetColumn15 starts from GetColumn08, then adds the shares taken from GetColumn08
                ' and subtracts the shares taken from GetColumn07.
                .Item(GetColumn15.Name).Value = clcTyleTmp

                '#___________ Tổng lại
                .Item(GetColumn15.Name).Value += .Item(GetColumn11.Name).Value + .Item(GetColumn09.Name).Value + .Item(GetColumn10.Name).Value

                .Item(GetColumn15.Name).Value -= .Item(GetColumn14.Name).Value + .Item(GetColumn12.Name).Value + .Item(GetColumn13.Name).Value


            End With
            Recalculate()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Header-row events, with RowIndex -1, are ignored. GetCodeColumn and GetColumn23 skip the
    ''' numeric check; other cells reject non-numeric text and turn negative values into their
    ''' absolute value.
    ''' </summary>
    Private Sub ValidateCell(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        If e.RowIndex > -1 Then

            Try
                Dim error0 As String = StringTable.BlankText()
                Select Case e.ColumnIndex
                    Case GetCodeColumn.Index, GetColumn23.Index
                    Case Else
                        If Not IsNumeric(GetGrid2.CurrentCell.Value) Then
                            error0 = StringTable.GetString1059() & GetGrid2.CurrentCell.Value & StringTable.Text19452()

                        ElseIf GetGrid2.CurrentCell.Value < 0 Then
                            GetGrid2.CurrentCell.Value = Math.Abs(Val(GetGrid2.CurrentCell.Value))

                        End If
                End Select

                ' Recalculation runs even when the value was rejected, before the message is shown
                ' and the cell is blanked.
                RecalculateRow()

                If error0.Trim <> StringTable.BlankText() Then
                    MsgBox(error0, vbCritical, Nothing)
                    ' The rejected cell is blanked after the message, and the row is not
                    ' recalculated again after blanking.
                    GetGrid2.CurrentCell.Value = StringTable.BlankText()
                    My.Computer.Keyboard.SendKeys(StringTable.ResetKeysText())
                Else
                    If _autoAdvanceEnabled Then

                        ' Walks right from the edited column, selecting each read-only cell, and
                        ' stops at the first editable one; an error on one column is ignored and
                        ' the walk continues.
                        For i = e.ColumnIndex + 1 To GetGrid2.Columns.Count - 1

                            Try
                                If GetGrid2.CurrentRow.Cells(i).ReadOnly Then
                                    Try
                                        GetGrid2.CurrentRow.Cells(i).Selected = True
                                    Catch ex As Exception
                                    End Try
                                Else
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                        My.Computer.Keyboard.SendKeys(StringTable.Text19453())
                    End If

                End If


            Catch ex As Exception
                MsgBox(Err.Description, vbOKOnly)
            End Try
        End If
    End Sub

    Private Sub HidePanelAndFocusGrid(sender As Object, e As EventArgs)
        GetPanel1.Visible = False
        GetGrid2.Focus()
    End Sub

    Private Sub OpenInfoDialog(sender As Object, e As EventArgs)

        ' The HelpManualForm fields are set before Show is called; idTag is 5 in both help
        ' handlers.
        HelpManualForm.showAgain = False
        HelpManualForm.helpMode = True
        HelpManualForm.idTag = 5

        HelpManualForm.Show()
    End Sub

    Private Sub OpenDetailDialog(sender As Object, e As EventArgs)
        ' Does nothing when GetGrid1 has no current row; otherwise it passes that row's GetColumn6
        ' value as requestId.
        If Not IsNothing(GetGrid1.CurrentRow) Then

            HelpManualForm.showAgain = False
            HelpManualForm.helpMode = True
            HelpManualForm.idTag = 5
            HelpManualForm.requestId = GetGrid1.CurrentRow.Cells(GetColumn6.Name).Value
            HelpManualForm.Show()

        End If

    End Sub

End Class
End Namespace
