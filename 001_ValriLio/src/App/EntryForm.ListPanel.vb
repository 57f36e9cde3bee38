' Event handlers for the entry form's list panel. OnNewRecordClick checks whether the current Mode
' is permitted. It fills Grid15 from a query chosen by DataHelpers flags and can re-lay its
' columns from ImportModule.SecondaryRows. It then seeds one row of Grid13 and shows Panel5 for
' entry. Other handlers rebuild FilterText and reload, copy the current row or form state into
' DetailForm, EditForm or HistoryForm before calling Show, and toggle panels. Shared state
' includes Mode, RecordId, CurrentCode, _pageIndex and FilterEnabled.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits Form

    Private Sub OnNewRecordClick(ByVal zm As Object, ByVal zn As EventArgs)
        ' VB's And/Or evaluate every operand. The click is refused only when the active mode's own
        ' permission flag is off, and focus then goes back to the list grid.
        If (Mode = BalanceTools.Choice01 And Not DataHelpers.ModeOneAllowed) Or (Mode = BalanceTools.Choice02 And Not DataHelpers.ModeTwoAllowed) Then
            MsgBox(StringTable.CachedText1220(), MsgBoxStyle.Information)
            GetListGrid().Focus()
        Else
            'fun to load data on datagridview
            If GetGrid15().RowCount = 0 Then
                ' This setup runs only while Grid15 has no rows, so later clicks skip straight to
                ' the Grid13 reset below.
                GetPanelGrid14().DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
                Dim grid As DataGridView
                ' The flags are tested in order agjf, agjh, agje, and the first true one picks the
                ' query. The first two share the same tail, built around Choice29 and Choice38.
                ' When none is set, the fixed GetString1026 query is used.
                If DataHelpers.agjf Then
                    ' Each branch uses the same pattern: it takes the grid, fills it through
                    ' FillGrid, then stores it back with SetGrid15.
                    grid = GetGrid15()
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1021() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.GetString1023(), grid)
                    SetGrid15(grid)
                ElseIf DataHelpers.agjh Then
                    grid = GetGrid15()
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1024() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.GetString1023(), grid)
                    SetGrid15(grid)
                ElseIf DataHelpers.agje Then
                    grid = GetGrid15()
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1025(), grid)
                    SetGrid15(grid)
                Else
                    grid = GetGrid15()
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1026(), grid)
                    SetGrid15(grid)
                End If
                grid = GetGrid13()
                ScreenScaler.ScaleGridColumns(grid, -1)
                SetGrid13(grid)
                ' In mode Choice02, columns 40 and 41 are hidden and column 42 absorbs column 41's
                ' width. For example, 100 + 60 gives 160, so the row keeps its overall width.
                If Mode = BalanceTools.Choice02 Then
                    GetColumn37().HeaderText = StringTable.NumberHeader()
                    GetColumn40().Visible = False
                    GetColumn41().Visible = False
                    Dim k As DataGridViewTextBoxColumn = GetColumn42()
                    With k
                        .Width = .Width + GetColumn41().Width
                    End With
                End If

                Try
                    ' The saved layout is applied only when the active record value equals
                    ' GetString1018.
                    If ImportModule.RecordValues(ImportModule.ActiveIndex) = StringTable.GetString1018() Then
                        'Here Is the code To arrenge column order
                        For i = 0 To GetGrid15().ColumnCount - 1
                            ' Each visible column is hidden first. It returns only if an enabled
                            ' SecondaryRows entry (item 2 True) names its upper-cased
                            ' DataPropertyName in item 0, and item 1 then becomes its
                            ' DisplayIndex. If SecondaryRows is empty, every column is hidden.
                            ' Columns already hidden stay hidden.
                            If GetGrid15().Columns(i).Visible Then
                                GetGrid15().Columns(i).Visible = False
                                For j = 0 To ImportModule.SecondaryRows.Count - 1
                                    If ImportModule.SecondaryRows.Item(j)(2) = True Then
                                        If ImportModule.SecondaryRows.Item(j)(0) = UCase(GetGrid15().Columns(i).DataPropertyName) Then
                                            GetGrid15().Columns(i).DisplayIndex = ImportModule.SecondaryRows.Item(j)(1)
                                            GetGrid15().Columns(i).Visible = True
                                            ' Exit For stops at the first matching entry, so a
                                            ' duplicate name later in the list is ignored.
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If
                Catch
                End Try
            End If
            Try
                ' Every click clears the counter label and leaves Grid13 with exactly one fresh
                ' row.
                GetLabel11().Text = 0
                GetGrid13().Rows.Clear()
                GetGrid13().Rows.Add(1)
                If Mode = BalanceTools.Choice02 Then
                    ' Pr is the stored number and k is its width, both read for RecordId.
                    Dim Pr As String = DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1222() & RecordId, True)
                    Dim k As Integer = DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1223() & RecordId, True)
                    ' When k is 0 or less, Pr is kept exactly as read. Val("") and Val("abc") give
                    ' 0, so an empty or non-numeric value is replaced by 1 before padding. A
                    ' stored "12" passes through as 12.
                    If k > 0 Then
                        'Check to see if the number is not stored
                        If Val(Pr) = 0 Then
                            Pr = DataHelpers.PadNumber(1, k, "0"c)
                        Else
                            Pr = DataHelpers.PadNumber(Pr, k, "0"c)
                        End If
                    End If
                    ' The first row gets the work date in display format, plus the padded number.
                    GetGrid13().Item(GetColumn36().Name, 0).Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(DataHelpers.WorkDate)
                    GetGrid13().Item(GetColumn37().Name, 0).Value = Pr
                ElseIf Mode = BalanceTools.Choice01 Then
                    ' Mode Choice01 prefers TargetObject(ValueIndex) and falls back to the work
                    ' date only when that value is the empty string.
                    If DataHelpers.TargetObject(DataHelpers.ValueIndex) <> StringTable.EmptyString() Then GetGrid13().Item(GetColumn36().Name, 0).Value = DataHelpers.TargetObject(DataHelpers.ValueIndex) Else GetGrid13().Item(GetColumn36().Name, 0).Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(DataHelpers.WorkDate)
                End If

                ' Panel5 goes on top while the input panel is disabled and Button5 is hidden. The
                ' date cell is selected so entry starts there.
                GetPanel5().Visible = True
                GetPanel5().BringToFront()
                GetInputPanel().Enabled = False
                GetButton5().Visible = False
                GetGrid13().Item(GetColumn36().Name, 0).Selected = True

                ' EnsureTrailingRow runs last, after the first row has been seeded, and receives
                ' the same sender and arguments.
                EnsureTrailingRow(zm, zn)
            Catch ex As Exception
                ' A failure here leaves any steps already done in place and only shows the error
                ' text.
                MsgBox(Err.Description)
            End Try
        End If
    End Sub

    Private Sub OnFilterIndexChanged(ByVal zm As Object, ByVal zn As EventArgs)
        Try
            ' Index 0 of the combo means no filter and clears FilterText. Any other choice wraps
            ' the combo text between FilterPrefix and GetString1059. Errors are swallowed
            ' silently.
            If FilterEnabled Then
                If GetComboBox28().SelectedIndex > 0 Then
                    FilterText = StringTable.FilterPrefix() & GetComboBox28().Text & StringTable.GetString1059()
                Else
                    FilterText = StringTable.EmptyString()
                End If
                ReloadGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub OnOpenItemClick(ByVal zm As Object, ByVal zn As EventArgs)
        ' Nothing happens unless validation and saving succeed. The SQL statement picks one of two
        ' strings from the details checkbox and ends with _pageIndex.
        If ValidateAndSave() Then
            HasPrinted = True
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1118() & IIf(GetDetailsCheckBox().Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1107() & _pageIndex, False, True, StringTable.EmptyString())
            Forms2.MainForm.DetailForm().CodeValue = CurrentCode
            Forms2.MainForm.DetailForm().RecordIdValue = RecordId
            Forms2.MainForm.DetailForm().StatusId = _pageIndex
            ' Choice02 maps to the detail form's ModeTwo; every other mode maps to ModeOne.
            Forms2.MainForm.DetailForm().ModeValue = IIf(Mode = BalanceTools.Choice02, Forms2.MainForm.DetailForm().ModeTwo, Forms2.MainForm.DetailForm().ModeOne)
            Forms2.MainForm.DetailForm().Caption = StringTable.FormCaption()
            Forms2.MainForm.DetailForm().Show()
        End If
    End Sub

    Private Sub OnOptionCheckedChanged(ByVal zm As Object, ByVal zn As EventArgs)
        GetDetailsPanel().Visible = GetDetailsCheckBox().Checked
    End Sub

    Private Sub OnRowSelected2(ByVal zm As Object, ByVal zn As EventArgs)
        ' With no current row the click does nothing.
        If Not IsNothing(GetListGrid().CurrentRow) Then
            ' The form is disabled before the edit form opens, and it stays disabled until
            ' something sets Enabled back. The seven values are copied by column name from the
            ' selected row.
            Me.Enabled = False
            Forms2.MainForm.EditForm().Caption = StringTable.FormCaption()
            Forms2.MainForm.EditForm().RankText = GetListGrid().CurrentRow.Cells(GetRankColumn().Name).Value
            Forms2.MainForm.EditForm().TotalText = GetListGrid().CurrentRow.Cells(GetTotalColumn().Name).Value
            Forms2.MainForm.EditForm().OwnerText = GetListGrid().CurrentRow.Cells(GetOwnerColumn().Name).Value
            Forms2.MainForm.EditForm().LevelValue = GetListGrid().CurrentRow.Cells(GetLevelColumn().Name).Value
            Forms2.MainForm.EditForm().PartyId = GetListGrid().CurrentRow.Cells(GetDgPARTYID().Name).Value
            Forms2.MainForm.EditForm().BankId = GetListGrid().CurrentRow.Cells(GetDgBANK().Name).Value
            Forms2.MainForm.EditForm().OffsetValue = GetListGrid().CurrentRow.Cells(GetOffsetColumn().Name).Value

            Forms2.MainForm.EditForm().Show()
        End If
    End Sub

    Private Sub OnOpenHistoryClick(ByVal zm As Object, ByVal zn As EventArgs)
        ' The history form is opened in view mode without setting any filter.
        Forms2.MainForm.HistoryForm().AddMode = False
        Forms2.MainForm.HistoryForm().ViewMode = True
        Forms2.MainForm.HistoryForm().Show()
    End Sub

    Private Sub OnHideGridClick(ByVal zm As Object, ByVal zn As EventArgs)
        GetListPanel().SendToBack()
        GetListPanel().Visible = False
    End Sub

    Private Sub OnShowGridClick(ByVal zm As Object, ByVal zn As EventArgs)
        GetListPanel().Visible = True
        GetListPanel().BringToFront()
    End Sub

    Private Sub OnSearchClick(ByVal zm As Object, ByVal zn As EventArgs)
        ' The trimmed TextBox2 text only gates the search. The history filter itself takes
        ' CurrentCode and CurrentNumber.
        If GetTextBox2().Text.Trim <> StringTable.EmptyString() Then
            Forms2.MainForm.HistoryForm().AddMode = False
            Forms2.MainForm.HistoryForm().ViewMode = True
            Forms2.MainForm.HistoryForm().FilterCode = CurrentCode
            Forms2.MainForm.HistoryForm().FilterNumber = CurrentNumber
            Forms2.MainForm.HistoryForm().Show()
        Else
            MsgBox(StringTable.MissingInputMessage(), MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub OnCategoryChanged(ByVal zm As Object, ByVal zn As EventArgs)
        ' The category label and box are shown only for a real selection; index 0 or -1 hides
        ' both.
        GetCategoryLabel().Visible = IIf(GetCategoryCombo().SelectedIndex > 0, True, False)
        GetCategoryBox().Visible = IIf(GetCategoryCombo().SelectedIndex > 0, True, False)
    End Sub

End Class
End Namespace
