' Prepares the entry form when it loads and fills single rows of EntryGrid from the database.
' OnFormLoad first hides the form and fills GetGridOne with a query chosen by the DataHelpers
' flags agjf, agje and agjh. It then sets which columns and controls are visible from those flags
' and ViewMode, and points the help boxes at their data paths. Finally it shows the form and
' either starts a new record or focuses EntryGrid, depending on ClosingSubForm. FillRow reads one
' record, keyed by the GetColorColumn cell of a row, into EntryGrid and colors that row through
' ColorRows. The methods share the form's state in BatchNumber, IsEditMode, _baseQuery and
' _isFiltered.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports App.Forms
Imports DataEntry
Imports Localization
Imports mySWTOOL

Namespace App
Partial Public Class EntryForm2
    Inherits Form

    ''' <summary>
    ''' Any error in the main block is reported in a message box built from Err.Description and
    ''' Err.Source, and the steps after the failing one are skipped. The first block fails silently
    ''' instead.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The cell format of this EntryGrid column is changed only when the CR record value
            ' matches. A failure here, such as a missing column, is ignored so the rest of the
            ' load still runs.
            If ImportModule.RecordValues(ImportModule.CR) = StringTable.GetString1018() Then
                EntryGrid.Columns(StringTable.CachedString731()).DefaultCellStyle.Format = StringTable.GetString1019()
            End If
        Catch
        End Try
        Try
            ' The form stays hidden while it is arranged, filled and configured, and is shown
            ' again by MyBase.Show once the BasePath help boxes are set.
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ' The source is the current path joined with a fixed file name. ItemList gets the same
            ' combination further down.
            GetGridListOne.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            ' agjf is tested first, so when it is set together with agje or agjh the agjf query is
            ' used. That query has BalanceTools.Choice29 and Choice38 joined into its text.
            If DataHelpers.agjf Then
                DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1021() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.GetString1023(), GetGridOne)
            ElseIf DataHelpers.agje Or DataHelpers.agjh Then
                DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1025(), GetGridOne)
            Else
                DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026(), GetGridOne)
            End If
            ' Scaling runs after FillGrid so that the columns it resizes already exist.
            ScreenScaler.ScaleGridColumns(GetGridOne, -1.0R)
            ' Of the three flags, only agjf hides these fields and makes every GetGridOne column
            ' read-only. With agje or agjh alone the grid is left as filled.
            If DataHelpers.agjf Or DataHelpers.agje Or DataHelpers.agjh Then
                If DataHelpers.agjf Then
                    GetLabelSix.Visible = False
                    GetMyTextboxTwo.Visible = False
                    GetLabelSeven.Visible = False
                    GetMyTextboxOne.Visible = False
                    GetComboBoxFive.Visible = False
                    GetCaptionLabel2.Visible = False
                    GetNotesColumn.Visible = False
                    Dim readOnlyIndex As Integer
                    For readOnlyIndex = 0 To GetGridOne.ColumnCount - 1
                        GetGridOne.Columns(readOnlyIndex).ReadOnly = True
                    Next
                End If
            Else
                Try
                    ' Each column that is visible at this point is hidden, then shown again
                    ' read-only at the display index of the first SecondaryRows entry whose third
                    ' item is True and whose first item equals the column's uppercased
                    ' DataPropertyName. For example, a column bound to "code" matched by an entry
                    ' ("CODE", 3, True) ends up visible at display index 3. A visible column with
                    ' no matching entry stays hidden, and columns that start hidden are never
                    ' examined.
                    If ImportModule.RecordValues(ImportModule.BI) = StringTable.GetString1018() Then
                        Dim columnIndex As Integer
                        For columnIndex = 0 To GetGridOne.ColumnCount - 1
                            If GetGridOne.Columns(columnIndex).Visible Then
                                GetGridOne.Columns(columnIndex).Visible = False
                                Dim ruleIndex As Integer
                                For ruleIndex = 0 To ImportModule.SecondaryRows.Count - 1
                                    If ImportModule.SecondaryRows(ruleIndex)(2) = True Then
                                        If ImportModule.SecondaryRows(ruleIndex)(0) = UCase(GetGridOne.Columns(columnIndex).DataPropertyName) Then
                                            GetGridOne.Columns(columnIndex).DisplayIndex = ImportModule.SecondaryRows(ruleIndex)(1)
                                            GetGridOne.Columns(columnIndex).Visible = True
                                            GetGridOne.Columns(columnIndex).ReadOnly = True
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
            ' In the Choice02 view the description label takes the supplier column's header text,
            ' and the region column and apply button are hidden.
            If ViewMode = BalanceTools.Choice02 Then
                TitleLabel.Text = StringTable.LazyString2122()
                DescriptionLabel.Text = GetSupplierColumn.HeaderText
                GetRegionColumn.Visible = False
                ApplyStylishButton.Visible = False
            End If
            ' One width for each of the two combo columns: 100 for the first and 10 for the
            ' second.
            Dim columnWidths As Integer() = {100, 10}
            DataHelpers.FillComboBox(DataHelpers.Accessor.agpu, StringTable.LazyString2123() & DataHelpers.aglr & StringTable.LazyString2124(), GetModeComboBox, columnWidths, False)
            LoadComboBoxes()
            ' This copies TitleLabel after the Choice02 branch may have changed it, so the main
            ' form shows the final title.
            Forms2.MainForm.BI.B.Text = TitleLabel.Text
            ' FillRow builds its per-row queries from _baseQuery, so rows must not be filled
            ' before this assignment.
            _baseQuery = StringTable.LazyString2125()
            ItemList.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            ItemList.DbPassword = StatusFiles.TitleText
            ' OnCancelClick resets the entry state here: BatchNumber is set to 0, EntryPanel is
            ' hidden and edit mode is cleared. If GetGridListOne is visible, it restores that
            ' panel instead.
            If Not ClosingSubForm Then
                OnCancelClick(sender, e)
            End If
            ScreenScaler.ScaleGridColumns(EntryGrid, -1.0R)
            HelpBox.DbSourcePath = DataHelpers.CurrentPath
            If Not ClosingSubForm Then
                ' _isFiltered is True while RefreshGrid runs and False while the default option
                ' and first order entry are selected. It is then set back to True, so anything
                ' reading it during those two selection changes sees False.
                _isFiltered = True
                RefreshGrid()
                _isFiltered = False
                GetDefaultOption.Checked = True
                GetOrderComboBox.SelectedIndex = 0
                _isFiltered = True
            End If
            ' Every one of the three flags shows the advanced buttons and boxes. Most of the other
            ' buttons below appear only when agje or agjh is set, so with agjf alone they are
            ' hidden.
            If DataHelpers.agjf Or DataHelpers.agje Or DataHelpers.agjh Then

                GetAdvancedButton1.Visible = True
                GetAdvancedButton2.Visible = True
                GetAdvancedBox1.Visible = True
                GetAdvancedBox2.Visible = True
                GetFourthButton.Visible = True
                GetActionPanelToggleButton.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetImportButton.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetExportButton.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetButtonSix.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetButtonFive.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetButtonFour.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetButtonThree.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetLabelEight.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetPrintButton2.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetHelpButton.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetCloseButton3.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetPreviewButton.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUgst2122Button.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUacc21Button.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetClearUgst21Button.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetClearUacc21Button.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUacc22Button.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUgst22Button.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUg22ClearButton.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUa22ClearButton.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUacc23Button.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUgst23Button.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUg23ClearButton.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUa23ClearButton.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUacc24Button.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUgst24Button.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUg24ClearButton.Visible = DataHelpers.agje Or DataHelpers.agjh
                GetUa24ClearButton.Visible = DataHelpers.agje Or DataHelpers.agjh
                ' The Choice01 view additionally reveals these seven EntryGrid columns.
                If ViewMode = BalanceTools.Choice01 Then
                    EntryGrid.Columns(StringTable.CachedString707()).Visible = True
                    EntryGrid.Columns(StringTable.CachedString710()).Visible = True
                    EntryGrid.Columns(StringTable.CachedString713()).Visible = True
                    EntryGrid.Columns(StringTable.CachedString704()).Visible = True
                    EntryGrid.Columns(StringTable.CachedString716()).Visible = True
                    EntryGrid.Columns(StringTable.CachedString719()).Visible = True
                    EntryGrid.Columns(StringTable.GetString800()).Visible = True
                End If
                GetAdvancedPanel.Visible = True
                GetThirdButton.Visible = True
                GetMainPanel.Visible = True
                GetSecondButton.Visible = True
                ApplyStylishButton.Visible = True
                GetThirdButton.Visible = True
                ' Only agjf without agjh hides the save, cancel and related controls. It also
                ' gives HelpBox four fields whose last width is 0, which keeps that field out of
                ' sight.
                If DataHelpers.agjf And Not DataHelpers.agjh Then
                    SaveButton.Visible = False
                    ThirdButton.Visible = False
                    CancelButton.Visible = False
                    GetThirdCheckBox.Enabled = False
                    GetCheckBoxItem13.Visible = False
                    GetCheckBoxItem12.Visible = False
                    GetButtonItem27.Visible = False
                    GetFourthButton.Visible = False
                    HelpBox.DbFieldNames = {StringTable.an(), StringTable.aO(), StringTable.ap(), StringTable.aQ()}
                    HelpBox.DbFieldWidth = {600, 250, 75, 0}
                    HelpBox.DbGridHeadText = {StringTable.LazyString2053(), StringTable.CachedString528(), StringTable.GetString1035(), StringTable.aQ()}
                Else
                    ' Outside the agjf-only case, the Choice01 view passes two strings to
                    ' TextFormatter. Each is built from a fixed part, a TextFormatter value and
                    ' StatusFiles.TitleSuffix.
                    If ViewMode = BalanceTools.Choice01 Then
                        TextFormatter.agac.A(StringTable.GetString1037() & TextFormatter.agaq & StringTable.GetString1038() & StatusFiles.TitleSuffix)
                        TextFormatter.agad.A(StringTable.GetString1037() & TextFormatter.agar & StringTable.GetString1038() & StatusFiles.TitleSuffix)
                    End If
                End If
            Else


                ' Without any flag, HelpBox gets five fields with widths scaled by
                ' DataHelpers.agkr. CInt rounds half to even, so an agkr of 1.5 gives 525, 112 and
                ' 112. The last two fields stay at width 1.
                HelpBox.DbFieldNames = {StringTable.an(), StringTable.aO(), StringTable.ao(), StringTable.ap(), StringTable.aQ()}
                HelpBox.DbFieldWidth = {CInt(350 * DataHelpers.agkr), CInt(75 * DataHelpers.agkr), CInt(75 * DataHelpers.agkr), 1, 1}
                HelpBox.DbGridHeadText = {StringTable.LazyString2053(), StringTable.CachedString528(), StringTable.aU(), StringTable.GetString1035(), StringTable.aQ()}
            End If
            ' A failure while configuring the BasePath help boxes is ignored, so the form is still
            ' shown.
            Try
                GetMemoHelpBox.DbSourcePath = DataHelpers.BasePath
                GetFilterHelpBox.DbSourcePath = DataHelpers.BasePath
                GetCodeHelpBox.DbSourcePath = DataHelpers.BasePath
                GetPathHelpBox.DbSourcePath = DataHelpers.BasePath
                GetValueHelpBox.DbSourcePath = DataHelpers.BasePath
                GetNameHelpBox.DbSourcePath = DataHelpers.BasePath
                GetNameHelpBox2.DbSourcePath = DataHelpers.BasePath
                GetMemoHelpBox.DbCondition = StringTable.GetString1039()
                GetFilterHelpBox.DbCondition = StringTable.GetString1039()
                GetCodeHelpBox.DbCondition = StringTable.GetString1039()
                GetPathHelpBox.DbCondition = StringTable.GetString1039()
                GetValueHelpBox.DbCondition = StringTable.GetString1039()
                GetNameHelpBox.DbCondition = StringTable.GetString1039()
                GetNameHelpBox2.DbCondition = StringTable.GetString1039()
            Catch
            End Try
            ' The form becomes visible here, before the CurrentPath help boxes are set and before
            ' focus is chosen.
            MyBase.Show()
            Try
                GetSearchButton2.Visible = IIf(ViewMode = BalanceTools.Choice02, True, False)
                GetDateHelpBox.DbSourcePath = DataHelpers.CurrentPath
                GetPartyHelpBox.DbSourcePath = DataHelpers.CurrentPath
                GetLimitHelpBox.DbSourcePath = DataHelpers.CurrentPath
                GetEndHelpBox.DbSourcePath = DataHelpers.CurrentPath
                GetStartHelpBox.DbSourcePath = DataHelpers.CurrentPath
                GetTitleHelpBox.DbSourcePath = DataHelpers.CurrentPath
                GetDescriptionHelpBox.DbSourcePath = DataHelpers.CurrentPath
                ' Only four of the seven CurrentPath help boxes get a condition here. Each
                ' condition is a fixed prefix joined with a BalanceTools choice, and the party and
                ' date boxes share Choice40.
                GetPartyHelpBox.DbCondition = StringTable.GetString1040() & BalanceTools.Choice40
                GetDateHelpBox.DbCondition = StringTable.GetString1040() & BalanceTools.Choice40
                GetLimitHelpBox.DbCondition = StringTable.GetString1040() & BalanceTools.Choice41
                GetEndHelpBox.DbCondition = StringTable.GetString1040() & BalanceTools.Choice42
            Catch ex As Exception
            End Try

            GetStylishButtonOne.Visible = IIf(ViewMode = BalanceTools.Choice02, True, False)
            DataHelpers.PopulateComboBox(GetListComboBox)
            ' The reference box is reachable with Tab only when the Ck record value matches.
            ReferenceTextBox.TabStop = IIf(ImportModule.RecordValues(ImportModule.Ck) = StringTable.GetString1018(), True, False)
            GetComboItem40.SelectedIndex = 0
            ' A form opened with ClosingSubForm set goes straight into adding a record. Otherwise
            ' the grid gets focus for browsing.
            If ClosingSubForm Then
                AddRecordClick(sender, e)
            Else
                EntryGrid.Focus()
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the click to DispatchNavigation with the same sender and arguments.
    ''' </summary>
    Private Sub OnRefreshClick2(sender As Object, e As EventArgs)
        DispatchNavigation(sender, e)
    End Sub

    ''' <summary>
    ''' There are three outcomes. A visible GetGridListOne panel is closed and restored first.
    ''' Otherwise a sub-form closes itself, and a normal form clears the batch, unlocks ItemList,
    ''' hides EntryPanel and leaves edit mode.
    ''' </summary>
    Private Sub OnCancelClick(sender As Object, e As EventArgs)
        If GetGridListOne.Visible Then
            ClosePanelAndRestore(sender, e)
        Else
            If ClosingSubForm Then
                Me.Close()
            Else
                BatchNumber = 0
                ItemList.Enabled = True
                EntryPanel.Visible = False
                IsEditMode = False
                EntryGrid.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' There are two modes. When no reader is passed, the row is chosen or added and its record is
    ''' queried here. When a reader is passed, it must already be positioned on a record and
    ''' rowIndex is used as given. The sorting and cleanup at the end run only in the first mode,
    ''' because only that mode creates command.
    ''' </summary>
    Private Sub FillRow(Optional ByVal rowIndex As Integer = 0, Optional ByVal reader As OleDbDataReader = Nothing, Optional ByVal targetRow As Integer = -1)
        Dim command As OleDbCommand = Nothing
        ' batchId keeps the BatchNumber value from the moment of the call. A new row is stamped
        ' with it, and it becomes the key used by the query below.
        Dim batchId As Integer = BatchNumber
        Try
            If IsNothing(reader) Then
                ' Outside edit mode a new row is appended and its GetColorColumn cell receives
                ' batchId before the query reads that cell.
                If Not IsEditMode Then
                    EntryGrid.Rows.Add(1)
                    rowIndex = EntryGrid.RowCount - 1
                    EntryGrid(GetColorColumn.Name, rowIndex).Value = batchId
                Else
                    ' Edit mode with no targetRow relies on a current cell. Without one, the
                    ' exception is reported and no row is filled.
                    If Not targetRow = -1 Then
                        rowIndex = targetRow
                    Else
                        ' Edit mode with no targetRow requires a current cell. Without one the
                        ' exception is reported and no row is filled.
                        rowIndex = EntryGrid.CurrentCell.RowIndex
                    End If
                End If
                Dim queryHead As String = StringTable.A()
                ' The marker is only recognised at a position above 0. Because IndexOf is
                ' zero-based while Mid counts from 1, the length IndexOf - 1 also drops the
                ' character just before the marker. For example, with the marker at index 10, Mid
                ' keeps the first 9 characters.
                If _baseQuery.IndexOf(StringTable.GetString1045()) > 0 Then
                    queryHead = Mid(_baseQuery, 1, _baseQuery.IndexOf(StringTable.GetString1045()) - 1)
                    ' The row's GetColorColumn value is appended to the query text as the key of
                    ' the record to read.
                    command = New OleDbCommand(queryHead & StringTable.GetString1046() & EntryGrid(GetColorColumn.Name, rowIndex).Value, DataHelpers.Db.connectionString)
                Else
                    command = New OleDbCommand(_baseQuery & StringTable.LazyString2126() & EntryGrid(GetColorColumn.Name, rowIndex).Value, DataHelpers.Db.connectionString)
                End If
                reader = command.ExecuteReader
                ' The result of Read is not checked. The HasRows test below decides whether any
                ' cells are written.
                reader.Read()
            End If
            If reader.HasRows Then
                EntryGrid.Rows(rowIndex).Cells(GetColorColumn.Name).Value = reader.Item(StringTable.aQ())
                EntryGrid.Rows(rowIndex).Cells(GetPartyIdColumn.Name).Value = reader.Item(StringTable.CachedString784())
                EntryGrid.Rows(rowIndex).Cells(GetBankColumn.Name).Value = reader.Item(StringTable.CachedString793())
                EntryGrid.Rows(rowIndex).Cells(GetFlagColumn.Name).Value = reader.Item(StringTable.CachedString789())
                EntryGrid.Rows(rowIndex).Cells(GetSelectColumn.Name).Value = reader.Item(StringTable.CachedString699())
                EntryGrid.Rows(rowIndex).Cells(GetWeightColumn.Name).Value = reader.Item(StringTable.CachedString723())
                ' The barcode cell shows the same field as the weight cell, passed through
                ' DatePicker.SetDateInShowFormat for display.
                EntryGrid.Rows(rowIndex).Cells(GetBarcodeColumn.Name).Value = DatePicker.SetDateInShowFormat(reader.Item(StringTable.CachedString723()), True)
                EntryGrid.Rows(rowIndex).Cells(GetSupplierColumn.Name).Value = reader.Item(StringTable.CachedString725())
                EntryGrid.Rows(rowIndex).Cells(GetLocationColumn.Name).Value = reader.Item(StringTable.an())
                EntryGrid.Rows(rowIndex).Cells(GetGroupColumn.Name).Value = reader.Item(StringTable.aO())
                EntryGrid.Rows(rowIndex).Cells(GetReferenceColumn.Name).Value = reader.Item(StringTable.CachedString732())
                EntryGrid.Rows(rowIndex).Cells(GetStatusColumn.Name).Value = reader.Item(StringTable.CachedString730())
                EntryGrid.Rows(rowIndex).Cells(GetBatchColumn.Name).Value = reader.Item(StringTable.CachedString740())
                EntryGrid.Rows(rowIndex).Cells(GetOtherBankColumn.Name).Value = reader.Item(StringTable.CachedString763())
                EntryGrid.Rows(rowIndex).Cells(GetOtherCityColumn.Name).Value = reader.Item(StringTable.CachedString765())
                EntryGrid.Rows(rowIndex).Cells(GetLinkColumn.Name).Value = reader.Item(StringTable.CachedString791())
                EntryGrid.Rows(rowIndex).Cells(GetSerialColumn.Name).Value = reader.Item(StringTable.CachedString767())
                EntryGrid.Rows(rowIndex).Cells(GetSizeColumn.Name).Value = reader.Item(StringTable.ap())
                ' The extra fields below are filled only when one of the three flags is set, and
                ' each is stored as text through ToString.
                If DataHelpers.agjf Or DataHelpers.agje Or DataHelpers.agjh Then
                    EntryGrid.Rows(rowIndex).Cells(GetPriceColumn.Name).Value = reader.Item(StringTable.CachedString705()).ToString
                    EntryGrid.Rows(rowIndex).Cells(GetTotalColumn.Name).Value = reader.Item(StringTable.CachedString708()).ToString
                    ' A failure reading the unit field is ignored, so the remaining fields and the
                    ' coloring still run.
                    Try
                        EntryGrid.Rows(rowIndex).Cells(GetUnitColumn.Name).Value = reader.Item(StringTable.CachedString711()).ToString
                    Catch
                    End Try
                    EntryGrid.Rows(rowIndex).Cells(GetRemarkColumn.Name).Value = reader.Item(StringTable.CachedString770()).ToString
                    EntryGrid.Rows(rowIndex).Cells(GetQuantityColumn.Name).Value = reader.Item(StringTable.CachedString702()).ToString
                    EntryGrid.Rows(rowIndex).Cells(GetTaxColumn.Name).Value = reader.Item(StringTable.CachedString714()).ToString
                    EntryGrid.Rows(rowIndex).Cells(GetDiscountColumn.Name).Value = reader.Item(StringTable.CachedString717()).ToString
                    EntryGrid.Rows(rowIndex).Cells(GetTaxTypeColumn.Name).Value = reader.Item(StringTable.LazyString2074()).ToString
                    EntryGrid.Rows(rowIndex).Cells(GetModelColumn.Name).Value = reader.Item(StringTable.CachedString758()).ToString
                    ' Only the row just filled is colored, not the whole grid.
                    ColorRows(rowIndex)
                End If
            End If
        Catch ex As Exception
            ' After the error is shown, execution continues to the sort and cleanup below whenever
            ' a command was created.
            MsgBox(ex.Message, MsgBoxStyle.Information, ex.Source)
        End Try
        If Not IsNothing(command) Then
            ' Sorting by the weight column can move rows, so rowIndex may no longer point at the
            ' filled row once this has run.
            EntryGrid.Sort(EntryGrid.Columns(GetWeightColumn.Name), System.ComponentModel.ListSortDirection.Ascending)
            DataHelpers.A(command, reader, Nothing)
            ' Button state is refreshed only after a fill that built its own query.
            SetButtonsEnabled()
        End If
    End Sub

    ''' <summary>
    ''' A rowIndex of -1 colors every row. The loop reuses the parameter as its counter. Any other
    ''' value colors only that row, and both paths apply the same rules.
    ''' </summary>
    Private Sub ColorRows(Optional rowIndex As Integer = -1)
        If rowIndex = -1 Then
            For rowIndex = 0 To EntryGrid.RowCount - 1
                ' A row whose quantity equals the matched string is shaded LightPink as a whole.
                If EntryGrid.Rows(rowIndex).Cells(GetQuantityColumn.Name).Value = StringTable.GetString1018() Then
                    EntryGrid.Rows(rowIndex).DefaultCellStyle.BackColor = Color.LightPink
                End If
                ' The discount cell is colored only when its trimmed text differs from
                ' StringTable.A(). Val of the bill-verify cell selects the color: "1" gives Coral,
                ' while "0", "2" or blank give GreenYellow.
                If Not EntryGrid.Rows(rowIndex).Cells(GetDiscountColumn.Name).Value.ToString.Trim = StringTable.A() Then
                    EntryGrid.Rows(rowIndex).Cells(GetDiscountColumn.Name).Style.BackColor = IIf(Val(EntryGrid.Rows(rowIndex).Cells(GetBillVerifyColumn.Name).Value) = 1, Color.Coral, Color.GreenYellow)
                End If
                ' ApplyRowColor runs for every row after the quantity and discount checks.
                ApplyRowColor(rowIndex)
            Next
        Else
            ' The same quantity rule as in the loop, applied to the single requested row.
            If EntryGrid.Rows(rowIndex).Cells(GetQuantityColumn.Name).Value = StringTable.GetString1018() Then
                EntryGrid.Rows(rowIndex).DefaultCellStyle.BackColor = Color.LightPink
            End If
            If Not EntryGrid.Rows(rowIndex).Cells(GetDiscountColumn.Name).Value.ToString.Trim = StringTable.A() Then
                EntryGrid.Rows(rowIndex).Cells(GetDiscountColumn.Name).Style.BackColor = IIf(Val(EntryGrid.Rows(rowIndex).Cells(GetBillVerifyColumn.Name).Value) = 1, Color.Coral, Color.GreenYellow)
            End If
            ' ApplyRowColor runs last for the single row as well.
            ApplyRowColor(rowIndex)
        End If
    End Sub
End Class
End Namespace
